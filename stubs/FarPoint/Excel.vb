' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' FpSpread.OpenExcel: loads .xlsx/.xls (through NPOI) or .csv into the spread, one sheet per worksheet.
Imports System.IO
Imports System.Text
Imports NPOI.SS.UserModel

Namespace FarPoint.Win.Spread

    Partial Public Class FpSpread

        ''' <summary>Replaces the sheets with the worksheets of the file (.xlsx, .xls or .csv).</summary>
        Public Function OpenExcel(fileName As String) As Boolean
            EndEdit(False)
            Dim loaded As New List(Of SheetView)
            If Path.GetExtension(fileName).ToLowerInvariant() = ".csv" Then
                loaded.Add(ReadCsv(fileName))
            Else
                Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim wb As IWorkbook = WorkbookFactory.Create(fs)
                    For i As Integer = 0 To wb.NumberOfSheets - 1
                        loaded.Add(ReadWorksheet(wb.GetSheetAt(i)))
                    Next
                End Using
            End If
            If loaded.Count = 0 Then loaded.Add(New SheetView())
            sheetsObj.List.Clear()
            sheetsObj.AddRange(loaded.ToArray())
            activeIndex = 0
            SheetsChanged()
            Return True
        End Function

        Private Shared Function ReadWorksheet(ws As ISheet) As SheetView
            Dim s As New SheetView() With {.SheetName = ws.SheetName}
            Dim lastRow As Integer = ws.LastRowNum
            Dim lastCol As Integer = -1
            For r As Integer = 0 To lastRow
                Dim xr As IRow = ws.GetRow(r)
                If xr IsNot Nothing Then lastCol = Math.Max(lastCol, xr.LastCellNum - 1)
            Next
            s.RowCount = Math.Max(lastRow + 1, 0)
            s.ColumnCount = Math.Max(lastCol + 1, 0)
            For c As Integer = 0 To lastCol
                Dim w As Integer = ws.GetColumnWidth(c)
                s.Columns(c).Width = Math.Max(20, CSng(w / 256.0 * 7 + 5))
            Next
            For r As Integer = 0 To lastRow
                Dim xr As IRow = ws.GetRow(r)
                If xr Is Nothing Then Continue For
                For Each xc As ICell In xr.Cells
                    Dim v As Object = CellValue(xc, xc.CellType)
                    If v IsNot Nothing Then s.Cells(r, xc.ColumnIndex).Value = v
                Next
            Next
            Return s
        End Function

        Private Shared Function CellValue(xc As ICell, kind As NPOI.SS.UserModel.CellType) As Object
            Select Case kind
                Case NPOI.SS.UserModel.CellType.String
                    Return xc.StringCellValue
                Case NPOI.SS.UserModel.CellType.Numeric
                    If DateUtil.IsCellDateFormatted(xc) Then
                        Return DateTime.FromOADate(xc.NumericCellValue)
                    End If
                    Return xc.NumericCellValue
                Case NPOI.SS.UserModel.CellType.Boolean
                    Return xc.BooleanCellValue
                ' The cached result becomes a plain value in the sheet, whereas Spread's own Excel
                ' import keeps the formula.
                Case NPOI.SS.UserModel.CellType.Formula
                    Return CellValue(xc, xc.CachedFormulaResultType)
                Case Else
                    Return Nothing
            End Select
        End Function

        Private Shared Function ReadCsv(fileName As String) As SheetView
            Dim bytes As Byte() = File.ReadAllBytes(fileName)
            Dim text As String
            Try
                text = New UTF8Encoding(False, True).GetString(bytes)
            Catch ex As DecoderFallbackException
                Dim enc As Encoding
                Try
                    enc = Encoding.GetEncoding(949)
                Catch ex2 As Exception
                    enc = Encoding.Default
                End Try
                text = enc.GetString(bytes)
            End Try
            If text.Length > 0 AndAlso text(0) = ChrW(&HFEFF) Then text = text.Substring(1)
            Dim rows As List(Of List(Of String)) = ParseCsv(text)
            Dim s As New SheetView() With {.SheetName = Path.GetFileNameWithoutExtension(fileName)}
            s.RowCount = rows.Count
            s.ColumnCount = If(rows.Count = 0, 0, rows.Max(Function(x) x.Count))
            For r As Integer = 0 To rows.Count - 1
                For c As Integer = 0 To rows(r).Count - 1
                    If rows(r)(c) <> "" Then s.Cells(r, c).Value = rows(r)(c)
                Next
            Next
            Return s
        End Function

        ''' <summary>Splits CSV text into rows of fields; quoted fields may hold commas, quotes ("") and line breaks.</summary>
        Friend Shared Function ParseCsv(text As String) As List(Of List(Of String))
            Dim rows As New List(Of List(Of String))
            Dim row As New List(Of String)
            Dim field As New StringBuilder()
            Dim quoted As Boolean = False
            Dim i As Integer = 0
            While i < text.Length
                Dim ch As Char = text(i)
                If quoted Then
                    If ch = """"c Then
                        If i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                            field.Append(""""c)
                            i += 1
                        Else
                            quoted = False
                        End If
                    Else
                        field.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    quoted = True
                ElseIf ch = ","c Then
                    row.Add(field.ToString()) : field.Clear()
                ElseIf ch = ControlChars.Cr OrElse ch = ControlChars.Lf Then
                    If ch = ControlChars.Cr AndAlso i + 1 < text.Length AndAlso text(i + 1) = ControlChars.Lf Then i += 1
                    row.Add(field.ToString()) : field.Clear()
                    rows.Add(row)
                    row = New List(Of String)
                Else
                    field.Append(ch)
                End If
                i += 1
            End While
            If field.Length > 0 OrElse row.Count > 0 Then
                row.Add(field.ToString())
                rows.Add(row)
            End If
            Return rows
        End Function

    End Class

End Namespace
