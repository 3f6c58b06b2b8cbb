' Stand-in for the maker's cspModComSpread library (which can't be had here), written from the callers in src.
Imports System.IO
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports NPOI.XSSF.UserModel

Namespace cspModComSpread

    Public Module modComSpread

        ' Gives every grid on the form (found recursively) the default cursor.
        Public Sub SpreadSetCursor(form As Control)
            For Each c As Control In form.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                If c.HasChildren Then SpreadSetCursor(c)
            Next
        End Sub

        ' A left click on a column header sorts by that column, ascending first, then toggling.
        Public Sub SpreadSort(sender As Object, e As CellClickEventArgs)
            If Not e.ColumnHeader OrElse e.Button <> MouseButtons.Left Then Exit Sub
            Dim spread As FpSpread = TryCast(sender, FpSpread)
            If spread Is Nothing OrElse spread.ActiveSheet Is Nothing Then Exit Sub
            Dim sv As SheetView = spread.ActiveSheet
            If e.Column < 0 OrElse e.Column >= sv.ColumnCount Then Exit Sub
            Dim asc As Boolean = sv.Columns(e.Column).SortIndicator <> Model.SortIndicator.Ascending
            sv.SortRows(e.Column, asc, True)
        End Sub

        ' A right click on a body cell makes it active; a block holding the cell stays selected.
        Public Sub SetActiveCell_RClick(sender As Object, e As CellClickEventArgs)
            If e.Button <> MouseButtons.Right OrElse e.ColumnHeader OrElse e.RowHeader Then Exit Sub
            Dim spread As FpSpread = TryCast(sender, FpSpread)
            If spread Is Nothing OrElse spread.ActiveSheet Is Nothing Then Exit Sub
            Dim sv As SheetView = spread.ActiveSheet
            If e.Row < 0 OrElse e.Row >= sv.RowCount Then Exit Sub
            If sv.IsSelected(e.Row, e.Column) Then
                sv.SetActiveCell(e.Row, e.Column)
            Else
                sv.SetActiveCell(e.Row, e.Column, True)
            End If
        End Sub

        ' A header click on the check column ("c"): ticks every row, or clears them all when all
        ' are ticked already.
        Public Sub CheckAll_SpreadHeader(sender As Object, e As CellClickEventArgs)
            Dim spread As FpSpread = TryCast(sender, FpSpread)
            If spread Is Nothing OrElse spread.ActiveSheet Is Nothing Then Exit Sub
            Dim sv As SheetView = spread.ActiveSheet
            If e.Column < 0 OrElse e.Column >= sv.ColumnCount OrElse sv.RowCount = 0 Then Exit Sub
            Dim allTicked As Boolean = True
            For r As Integer = 0 To sv.RowCount - 1
                If Not CellType.CheckBoxCellType.IsChecked(sv.Cells(r, e.Column).Value) Then
                    allTicked = False
                    Exit For
                End If
            Next
            For r As Integer = 0 To sv.RowCount - 1
                sv.Cells(r, e.Column).Value = Not allTicked
            Next
        End Sub

        ' Puts side on the flagged outer edges of the range row1,col1 - row2,col2.
        Public Sub BorderSet(sheet As SheetView, row1 As Integer, col1 As Integer, row2 As Integer, col2 As Integer,
                             side As ComplexBorderSide, left As Boolean, top As Boolean, right As Boolean, bottom As Boolean)
            For r As Integer = row1 To row2
                For c As Integer = col1 To col2
                    Dim onL As Boolean = left AndAlso c = col1
                    Dim onT As Boolean = top AndAlso r = row1
                    Dim onR As Boolean = right AndAlso c = col2
                    Dim onB As Boolean = bottom AndAlso r = row2
                    If Not (onL OrElse onT OrElse onR OrElse onB) Then Continue For
                    Dim cell As Cell = sheet.Cells(r, c)
                    Dim old As ComplexBorder = cell.Border
                    Dim nb As New ComplexBorder(If(onL, side, old?.Left), If(onT, side, old?.Top),
                                                If(onR, side, old?.Right), If(onB, side, old?.Bottom))
                    cell.Border = nb
                Next
            Next
        End Sub

        ' Asks for a file name (default title.xlsx) and writes the active sheet there: the visible
        ' columns' header texts (when withHeader) and then every visible row's cell texts.
        Public Sub SaveExcel(title As String, spread As FpSpread, Optional withHeader As Boolean = True)
            If spread Is Nothing OrElse spread.ActiveSheet Is Nothing Then Exit Sub
            Dim fileName As String
            Using dlg As New SaveFileDialog
                dlg.Filter = "Excel 파일 (*.xlsx)|*.xlsx"
                dlg.DefaultExt = "xlsx"
                dlg.FileName = CleanName(title) & ".xlsx"
                If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
                fileName = dlg.FileName
            End Using

            Dim sv As SheetView = spread.ActiveSheet
            Dim cols As New List(Of Integer)
            For c As Integer = 0 To sv.ColumnCount - 1
                If sv.Columns(c).Visible Then cols.Add(c)
            Next

            Try
                Dim wb As New XSSFWorkbook()
                Dim sn As String = CleanName(sv.SheetName)
                If sn.Length > 31 Then sn = sn.Substring(0, 31)
                Dim ws = wb.CreateSheet(sn)
                Dim n As Integer = 0
                If withHeader Then
                    ' A header cell covered by another's span is written empty.
                    Dim covered As New HashSet(Of String)
                    For h As Integer = 0 To sv.ColumnHeader.RowCount - 1
                        For c As Integer = 0 To sv.ColumnCount - 1
                            Dim cell = sv.ColumnHeader.Cells(h, c)
                            For hh As Integer = h To h + cell.RowSpan - 1
                                For cc As Integer = c To c + cell.ColumnSpan - 1
                                    If hh <> h OrElse cc <> c Then covered.Add(hh & "," & cc)
                                Next
                            Next
                        Next
                    Next
                    For h As Integer = 0 To sv.ColumnHeader.RowCount - 1
                        Dim xr = ws.CreateRow(n)
                        For i As Integer = 0 To cols.Count - 1
                            xr.CreateCell(i).SetCellValue(If(covered.Contains(h & "," & cols(i)), "", sv.ColumnHeader.Cells(h, cols(i)).Text & ""))
                        Next
                        n += 1
                    Next
                End If
                For r As Integer = 0 To sv.RowCount - 1
                    If Not sv.Rows(r).Visible Then Continue For
                    Dim xr = ws.CreateRow(n)
                    For i As Integer = 0 To cols.Count - 1
                        xr.CreateCell(i).SetCellValue(sv.Cells(r, cols(i)).Text & "")
                    Next
                    n += 1
                Next
                Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    wb.Write(fs)
                End Using
                wb.Close()
                cspModCommon.modCommon.Msg("엑셀 파일로 저장했습니다." & vbCrLf & fileName, MessageBoxButtons.OK, 1, "")
            Catch ex As Exception
                cspModCommon.modCommon.ErrLog2("SaveExcel: " & ex.Message)
                cspModCommon.modCommon.Msg("엑셀 저장에 실패했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 2, "")
            End Try
        End Sub

        Private Function CleanName(s As String) As String
            Dim t As String = Trim(s & "")
            For Each c As Char In Path.GetInvalidFileNameChars()
                t = t.Replace(c, "_"c)
            Next
            For Each c As Char In "[]*?:/\"
                t = t.Replace(c, "_"c)
            Next
            If t = "" Then t = "Sheet1"
            Return t
        End Function

    End Module

End Namespace
