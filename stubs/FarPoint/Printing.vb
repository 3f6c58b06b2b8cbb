' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' Print settings of a sheet and the printing of a sheet (FpSpread.SafePrint).
Namespace FarPoint.Win.Spread

    Public Class Margin
        Public Property Left As Integer = 50
        Public Property Right As Integer = 50
        Public Property Top As Integer = 50
        Public Property Bottom As Integer = 50
    End Class

    Public Class PrintRule
    End Class

    Public Class ScaleRule
        Inherits PrintRule
        Public Property StartFactor As Single
        Public Property EndFactor As Single
        ''' <summary>
        ''' Only the two factors are kept. The reset option and the interval are dropped, unlike the
        ''' library's ScaleRule, which keeps its interval and steps the scale by it.
        ''' </summary>
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.StartFactor = startFactor
            Me.EndFactor = endFactor
        End Sub
    End Class

    Public Class SmartPrintRulesCollection
        Inherits List(Of PrintRule)
    End Class

    Public Class PrintInfo
        Public Property Orientation As PrintOrientation = PrintOrientation.Auto
        Public Property ShowBorder As Boolean = True
        Public Property ShowGrid As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ShowShadows As Boolean
        Public Property UseMax As Boolean = True
        ''' <summary>
        ''' PrintType and UseMax are stored but SheetPrintJob never reads them. It lays out every
        ''' row and column of the sheet and prints every page, whereas the library can limit the
        ''' printout to a page range, a cell range or the last cell holding data.
        ''' </summary>
        Public Property PrintType As PrintType = PrintType.All
        Public Property Margin As New Margin()
        Public Property Header As String = ""
        Public Property ShowPrintDialog As Boolean
        Public Property ShowRowHeader As PrintHeader = PrintHeader.Default
        Public Property ShowColumnHeader As PrintHeader = PrintHeader.Default
        Public Property Centering As Centering = Centering.None
        Public Property UseSmartPrint As Boolean
        Public Property SmartPrintRules As New SmartPrintRulesCollection()
        ''' <summary>
        ''' SheetPrintJob reads neither page count. With smart printing the scale comes only from
        ''' the page width and the ScaleRule factors, unlike the library, which aims to fit the
        ''' sheet into this many pages across and down.
        ''' </summary>
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
    End Class

End Namespace

Namespace FarPoint.Win.Spread

    ''' <summary>One run of header text in one font.</summary>
    Friend Class HeaderRun
        Public Text As String
        Public Font As Font
    End Class

    ''' <summary>One header line: runs aligned left, centre and right.</summary>
    Friend Class HeaderLine
        Public Parts As New List(Of List(Of HeaderRun)) From {New List(Of HeaderRun), New List(Of HeaderRun), New List(Of HeaderRun)}
    End Class

    Partial Public Class FpSpread

        ''' <summary>Prints a sheet on the default printer (print dialog first when PrintInfo.ShowPrintDialog), on as many pages as it needs.</summary>
        Public Sub SafePrint(spread As FpSpread, sheet As Integer)
            Try
                Dim sv As SheetView = spread.Sheets(sheet)
                Using job As New SheetPrintJob(sv, spread.Font)
                    If sv.PrintInfo.ShowPrintDialog Then
                        Using dlg As New PrintDialog() With {.Document = job.Document, .UseEXDialog = True}
                            If dlg.ShowDialog() <> DialogResult.OK Then Return
                        End Using
                    End If
                    job.Document.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Print", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

    End Class

    ''' <summary>Lays a sheet out on pages and prints them through a PrintDocument.</summary>
    Friend Class SheetPrintJob
        Implements IDisposable

        Public ReadOnly Document As New Printing.PrintDocument()
        Private ReadOnly sheet As SheetView
        Private ReadOnly baseFont As Font
        Private ReadOnly info As PrintInfo
        Private pages As New List(Of Integer())   ' row start, row end, col start, col end
        Private pageNo As Integer
        Private scale As Single = 1.0F

        Public Sub New(sheet As SheetView, font As Font)
            Me.sheet = sheet
            Me.baseFont = font
            Me.info = If(sheet.PrintInfo, New PrintInfo())
            Document.DocumentName = sheet.SheetName
            Document.PrintController = New Printing.StandardPrintController()
            If info.Orientation = PrintOrientation.Landscape Then Document.DefaultPageSettings.Landscape = True
            If info.Orientation = PrintOrientation.Portrait Then Document.DefaultPageSettings.Landscape = False
            AddHandler Document.BeginPrint, Sub(s, e) pageNo = 0
            AddHandler Document.PrintPage, AddressOf PrintPage
            AddHandler Document.QueryPageSettings, Sub(s, e) e.PageSettings.Landscape = Document.DefaultPageSettings.Landscape
        End Sub

        Private Function RowHeaderShown() As Boolean
            Return info.ShowRowHeader <> PrintHeader.Hide
        End Function

        Private Function ColumnHeaderShown() As Boolean
            Return info.ShowColumnHeader <> PrintHeader.Hide
        End Function

        ' ---- header text with layout codes ----
        Private Function ParseHeader(text As String, page As Integer, pageCount As Integer) As List(Of HeaderLine)
            Dim lines As New List(Of HeaderLine) From {New HeaderLine()}
            Dim part As Integer = 0
            Dim fname As String = baseFont.FontFamily.Name
            Dim fsize As Single = baseFont.Size
            Dim bold, italic, underline, strike As Boolean
            Dim buf As New System.Text.StringBuilder()
            Dim flush = Sub()
                            If buf.Length = 0 Then Return
                            Dim st As FontStyle = FontStyle.Regular
                            If bold Then st = st Or FontStyle.Bold
                            If italic Then st = st Or FontStyle.Italic
                            If underline Then st = st Or FontStyle.Underline
                            If strike Then st = st Or FontStyle.Strikeout
                            Dim f As Font
                            Try
                                f = New Font(fname, fsize, st)
                            Catch ex As Exception
                                f = New Font(baseFont.FontFamily, fsize, st)
                            End Try
                            lines(lines.Count - 1).Parts(part).Add(New HeaderRun() With {.Text = buf.ToString(), .Font = f})
                            buf.Clear()
                        End Sub
            Dim i As Integer = 0
            text = If(text, "")
            While i < text.Length
                Dim ch As Char = text(i)
                If ch <> "/"c OrElse i + 1 >= text.Length Then
                    buf.Append(ch) : i += 1 : Continue While
                End If
                Dim rest As String = text.Substring(i + 1)
                If rest.StartsWith("/") Then
                    buf.Append("/"c) : i += 2
                ElseIf rest.StartsWith("pc") Then
                    buf.Append(pageCount) : i += 3
                ElseIf rest.StartsWith("p") Then
                    buf.Append(page) : i += 2
                ElseIf rest.StartsWith("n") Then
                    flush() : lines.Add(New HeaderLine()) : part = 0 : i += 2
                ElseIf rest.StartsWith("l") Then
                    flush() : part = 0 : i += 2
                ElseIf rest.StartsWith("c") AndAlso Not rest.StartsWith("cl") Then
                    flush() : part = 1 : i += 2
                ElseIf rest.StartsWith("r") Then
                    flush() : part = 2 : i += 2
                ElseIf rest.StartsWith("fn""") OrElse rest.StartsWith("fz""") OrElse rest.StartsWith("cl""") Then
                    Dim close As Integer = rest.IndexOf(""""c, 3)
                    If close < 0 Then close = rest.Length - 1
                    Dim arg As String = rest.Substring(3, Math.Max(0, close - 3))
                    flush()
                    If rest.StartsWith("fn") Then fname = arg
                    If rest.StartsWith("fz") AndAlso IsNumeric(arg) Then fsize = CSng(arg)
                    i += 1 + close + 1
                ElseIf rest.Length >= 3 AndAlso rest(0) = "f"c AndAlso "biuks".IndexOf(rest(1)) >= 0 AndAlso Char.IsDigit(rest(2)) Then
                    flush()
                    Dim onOff As Boolean = rest(2) <> "0"c
                    Select Case rest(1)
                        Case "b"c : bold = onOff
                        Case "i"c : italic = onOff
                        Case "u"c : underline = onOff
                        Case "k"c : strike = onOff
                    End Select
                    i += 4
                Else
                    buf.Append(ch) : i += 1
                End If
            End While
            flush()
            Return lines
        End Function

        ' The page is drawn on a bitmap in screen pixels (96 per inch) and the bitmap is laid on
        ' the paper: Mono's printer graphics place and clip text badly.
        Private Shared Function LineHeight(line As HeaderLine, fallback As Font) As Single
            Dim h As Single = fallback.GetHeight(96)
            For Each p In line.Parts
                For Each r In p
                    h = Math.Max(h, r.Font.GetHeight(96))
                Next
            Next
            Return h
        End Function

        Private Shared Function PartWidth(g As Graphics, runs As List(Of HeaderRun)) As Single
            Dim w As Single = 0
            For Each r In runs
                w += g.MeasureString(r.Text, r.Font, PointF.Empty, StringFormat.GenericTypographic).Width
            Next
            Return w
        End Function

        ''' <summary>Lays out (and draws when asked) the header; returns the height it takes.</summary>
        Private Function DrawHeader(g As Graphics, area As RectangleF, page As Integer, pageCount As Integer, draw As Boolean) As Single
            If String.IsNullOrEmpty(info.Header) Then Return 0
            Dim y As Single = area.Top
            For Each line As HeaderLine In ParseHeader(info.Header, page, pageCount)
                Dim h As Single = LineHeight(line, baseFont)
                If draw Then
                    For p As Integer = 0 To 2
                        Dim w As Single = PartWidth(g, line.Parts(p))
                        Dim x As Single = If(p = 0, area.Left, If(p = 1, area.Left + (area.Width - w) / 2, area.Right - w))
                        For Each r In line.Parts(p)
                            g.DrawString(r.Text, r.Font, Brushes.Black, x, y + h - r.Font.GetHeight(96), StringFormat.GenericTypographic)
                            x += g.MeasureString(r.Text, r.Font, PointF.Empty, StringFormat.GenericTypographic).Width
                        Next
                    Next
                End If
                y += h
            Next
            Return y - area.Top + 6
        End Function

        ' ---- pages ----
        Private Function GridWidths(ByRef rowHeaderW As Integer, ByRef headerH As Integer) As Integer
            Dim p As New GridPainter() With {.Sheet = sheet, .Bounds = New Rectangle(0, 0, 100000, 100000), .ShowRowHeader = RowHeaderShown(), .ShowColumnHeader = ColumnHeaderShown()}
            p.Compute()
            rowHeaderW = p.RowHeaderW
            headerH = p.HeaderH
            Dim total As Integer = rowHeaderW
            For c As Integer = 0 To sheet.ColumnCount - 1
                If sheet.ColumnList(c).Visible Then total += CInt(sheet.ColumnList(c).Width)
            Next
            Return total
        End Function

        ' Lines 0 to count - 1 in runs {first, last} whose sizes fit in limit, one line a run at the
        ' least; {0, -1} when there are none.
        Private Shared Function SplitBands(count As Integer, size As Func(Of Integer, Single), limit As Single) As List(Of Integer())
            Dim result As New List(Of Integer())
            Dim i0 As Integer = 0
            While i0 < count
                Dim total As Single = 0
                Dim i1 As Integer = i0
                While i1 < count
                    If total + size(i1) > limit AndAlso i1 > i0 Then Exit While
                    total += size(i1)
                    i1 += 1
                End While
                result.Add(New Integer() {i0, i1 - 1})
                i0 = i1
            End While
            If result.Count = 0 Then result.Add(New Integer() {0, -1})
            Return result
        End Function

        Private Sub Paginate(pageW As Single, pageH As Single)
            pages.Clear()
            Dim rhW, chH As Integer
            Dim total As Integer = GridWidths(rhW, chH)
            scale = 1.0F
            If info.UseSmartPrint AndAlso total > pageW Then
                Dim minFactor As Single = 0.3F
                For Each rule In info.SmartPrintRules
                    If TypeOf rule Is ScaleRule Then minFactor = Math.Min(DirectCast(rule, ScaleRule).StartFactor, DirectCast(rule, ScaleRule).EndFactor)
                Next
                scale = Math.Max(minFactor, pageW / total)
            End If
            Dim bandW As Single = pageW / scale - rhW
            Dim bandH As Single = pageH / scale - chH
            Dim bands = SplitBands(sheet.ColumnCount, Function(c) If(sheet.ColumnList(c).Visible, sheet.ColumnList(c).Width, 0), bandW)
            Dim rowBands = SplitBands(sheet.RowCount, Function(r) If(sheet.RowList(r).Visible, sheet.RowList(r).Height, 0), bandH)
            For Each cb In bands
                For Each rb In rowBands
                    pages.Add(New Integer() {rb(0), rb(1), cb(0), cb(1)})
                Next
            Next
        End Sub

        Private Sub PrintPage(sender As Object, e As Printing.PrintPageEventArgs)
            Dim g As Graphics = e.Graphics
            Dim pb As Rectangle = e.PageBounds
            ' Mono reports portrait bounds for a landscape page
            If e.PageSettings.Landscape AndAlso pb.Width < pb.Height Then pb = New Rectangle(pb.X, pb.Y, pb.Height, pb.Width)
            Dim area As New RectangleF(pb.Left + info.Margin.Left, pb.Top + info.Margin.Top, pb.Width - info.Margin.Left - info.Margin.Right, pb.Height - info.Margin.Top - info.Margin.Bottom)
            If Not Document.OriginAtMargins Then area.Offset(-e.PageSettings.HardMarginX, -e.PageSettings.HardMarginY)
            ' page in screen pixels, drawn k times finer
            Const k As Integer = 3
            Dim pw As Integer = Math.Max(1, CInt(area.Width * 0.96F))
            Dim ph As Integer = Math.Max(1, CInt(area.Height * 0.96F))
            Using bmp As New Bitmap(pw * k, ph * k)
                Using bg As Graphics = Graphics.FromImage(bmp)
                    bg.Clear(Color.White)
                    bg.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                    bg.ScaleTransform(k, k)
                    Dim pageArea As New RectangleF(0, 0, pw, ph)
                    Dim headerSpace As Single = DrawHeader(bg, pageArea, 1, 1, False)
                    If pageNo = 0 Then Paginate(pw, ph - headerSpace)
                    Dim pg As Integer() = pages(pageNo)
                    DrawHeader(bg, pageArea, pageNo + 1, pages.Count, True)
                    Dim rhW, chH As Integer
                    GridWidths(rhW, chH)
                    Dim w As Integer = rhW, h As Integer = chH
                    For c As Integer = pg(2) To pg(3)
                        If sheet.ColumnList(c).Visible Then w += CInt(sheet.ColumnList(c).Width)
                    Next
                    For r As Integer = pg(0) To pg(1)
                        If sheet.RowList(r).Visible Then h += CInt(sheet.RowList(r).Height)
                    Next
                    Dim x As Single = 0
                    ' Only Centering.Horizontal moves the grid, and vertical centring never
                    ' happens. The library also centres the grid vertically for its vertical and
                    ' both-ways centring settings.
                    If info.Centering = Centering.Horizontal Then x = Math.Max(0, (pw - w * scale) / 2)
                    bg.TranslateTransform(x, headerSpace)
                    bg.ScaleTransform(scale, scale)
                    Dim p As New GridPainter() With {.Sheet = sheet, .Bounds = New Rectangle(0, 0, w, h), .TopRow = pg(0), .LeftCol = pg(2), .Frozen = 0,
                        .ShowRowHeader = RowHeaderShown(), .ShowColumnHeader = ColumnHeaderShown(), .ShowGrid = info.ShowGrid, .ForPrint = True, .NoColor = Not info.ShowColor, .BaseFont = baseFont}
                    p.Compute()
                    p.Paint(bg)
                    If info.ShowBorder Then bg.DrawRectangle(Pens.Black, 0, 0, w - 1, h - 1)
                End Using
                g.DrawImage(bmp, area)
            End Using
            pageNo += 1
            e.HasMorePages = pageNo < pages.Count
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Document.Dispose()
        End Sub
    End Class

End Namespace
