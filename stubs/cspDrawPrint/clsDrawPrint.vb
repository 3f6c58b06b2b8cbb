' Stand-in for the maker's cspDrawPrint library (which can't be had here), written from the callers in src.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace cspDrawPrint

    ' Draws on a printed page laid out as a grid: Set_Position divides the page into columns x rows,
    ' and every coordinate below is in those grid units (fractions allowed).
    Public Class clsDrawPrint

        Private _g As Graphics
        Private _left As Single
        Private _top As Single
        Private _unitX As Single = 1
        Private _unitY As Single = 1
        Private _font As New Drawing.Font("돋움", 10, FontStyle.Regular)
        Private _pen As New Drawing.Pen(Color.Black, 1)

        ' a, b: left and top offset of the grid in 1/100 inch. The grid spans the paper, turned for a
        ' landscape page (Mono's PageBounds stays portrait), and is drawn in points, the unit in which
        ' Mono places text whatever the page unit.
        Public Sub Set_Position(e As PrintPageEventArgs, columns As Single, rows As Single, Optional a As Single = 0, Optional b As Single = 0)
            _g = e.Graphics
            _g.PageUnit = GraphicsUnit.Point
            Dim paper As PaperSize = e.PageSettings.PaperSize
            Dim width As Single = If(e.PageSettings.Landscape, paper.Height, paper.Width) * 0.72
            Dim height As Single = If(e.PageSettings.Landscape, paper.Width, paper.Height) * 0.72
            _left = a * 0.72
            _top = b * 0.72
            If columns <= 0 Then columns = 1
            If rows <= 0 Then rows = 1
            _unitX = (width - _left) / columns
            _unitY = (height - _top) / rows
        End Sub

        Public Sub Font(name As String, size As Single, style As FontStyle)
            _font = New Drawing.Font(name, size, style)
        End Sub

        Public Sub Pen(brush As Brush, width As Single, style As DashStyle, pattern As Single())
            Dim p As New Drawing.Pen(brush, width)
            If style = DashStyle.Custom Then
                If pattern IsNot Nothing AndAlso pattern.Length > 0 Then p.DashPattern = pattern
            Else
                p.DashStyle = style
            End If
            _pen = p
        End Sub

        ' Text in the cell rows row1-row2, columns col1-col2; align "L", "C" or "R".
        Public Sub myCelText_ForVB(text As String, row1 As Single, row2 As Single, col1 As Single, col2 As Single, align As String,
                                   Optional opt1 As Integer = 0, Optional opt2 As Integer = 0, Optional opt3 As Object = Nothing, Optional opt4 As Integer = 0)
            DrawText(text & "", col1, row1, col2, row2, align)
        End Sub

        ' Text in the box x1,y1 - x2,y2; align "L", "R"/"r", anything else centred. The later
        ' arguments are accepted as the callers pass them and do not change the drawing.
        Public Sub myCelText(text As Object, x1 As Single, y1 As Single, x2 As Single, y2 As Single,
                             Optional align As String = "C", Optional opt1 As Integer = 0, Optional opt2 As Object = Nothing,
                             Optional opt3 As Object = Nothing, Optional opt4 As Object = Nothing, Optional opt5 As Object = Nothing,
                             Optional opt6 As Single = 0)
            Dim s As String = ""
            If text IsNot Nothing AndAlso Not IsDBNull(text) Then s = text.ToString()
            DrawText(s, x1, y1, x2, y2, align)
        End Sub

        ' A rectangle, or a line when the two points share an x or a y.
        Public Sub myDrawBox(x1 As Single, y1 As Single, x2 As Single, y2 As Single)
            If _g Is Nothing Then Exit Sub
            Dim ax As Single = PX(x1), ay As Single = PY(y1), bx As Single = PX(x2), by As Single = PY(y2)
            If x1 = x2 OrElse y1 = y2 Then
                _g.DrawLine(_pen, ax, ay, bx, by)
            Else
                _g.DrawRectangle(_pen, Math.Min(ax, bx), Math.Min(ay, by), Math.Abs(bx - ax), Math.Abs(by - ay))
            End If
        End Sub

        ' The picture stretched over the box x1,y1 - x2,y2.
        Public Sub myDrawPic(img As Image, x1 As Single, y1 As Single, x2 As Single, y2 As Single, Optional a As Integer = 0, Optional b As Integer = 0)
            If _g Is Nothing OrElse img Is Nothing Then Exit Sub
            Dim ax As Single = PX(x1), ay As Single = PY(y1), bx As Single = PX(x2), by As Single = PY(y2)
            _g.DrawImage(img, Math.Min(ax, bx), Math.Min(ay, by), Math.Abs(bx - ax), Math.Abs(by - ay))
        End Sub

        Private Function PX(x As Single) As Single
            Return _left + x * _unitX
        End Function

        Private Function PY(y As Single) As Single
            Return _top + y * _unitY
        End Function

        Private Sub DrawText(s As String, x1 As Single, y1 As Single, x2 As Single, y2 As Single, align As String)
            If _g Is Nothing OrElse s = "" Then Exit Sub
            Dim l As Single = PX(Math.Min(x1, x2)), r As Single = PX(Math.Max(x1, x2))
            Dim t As Single = PY(Math.Min(y1, y2)), b As Single = PY(Math.Max(y1, y2))
            ' A text wider than its box, whose wrapped lines would not fit the box's height, is drawn
            ' on one line in the font made just small enough to fit the width.
            Dim font As Drawing.Font = _font
            Dim sz As SizeF = _g.MeasureString(s, font)
            If r - l >= 1 AndAlso sz.Width > r - l AndAlso _g.MeasureString(s, font, CInt(r - l)).Height > b - t Then
                While sz.Width > r - l AndAlso font.Size > 1
                    Dim smaller As New Drawing.Font(_font.FontFamily, font.Size * Math.Min((r - l) / sz.Width, 0.98F), _font.Style)
                    If font IsNot _font Then font.Dispose()
                    font = smaller
                    sz = _g.MeasureString(s, font)
                End While
            End If
            ' A box lower or narrower than the text grows around its centre.
            If b - t < sz.Height Then
                Dim m As Single = (t + b) / 2
                t = m - sz.Height / 2 : b = m + sz.Height / 2
            End If
            If r - l < 1 Then
                Dim m As Single = (l + r) / 2
                l = m - sz.Width / 2 : r = m + sz.Width / 2
            End If
            Using sf As New StringFormat()
                Select Case UCase(Trim(align & ""))
                    Case "L" : sf.Alignment = StringAlignment.Near
                    Case "R" : sf.Alignment = StringAlignment.Far
                    Case Else : sf.Alignment = StringAlignment.Center
                End Select
                sf.LineAlignment = StringAlignment.Center
                sf.FormatFlags = StringFormatFlags.NoClip
                If font IsNot _font Then sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.NoWrap
                _g.DrawString(s, font, Brushes.Black, New RectangleF(l, t, r - l, b - t), sf)
            End Using
            If font IsNot _font Then font.Dispose()
        End Sub

    End Class

End Namespace
