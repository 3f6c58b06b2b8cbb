' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' Lays out and paints a sheet (headers, cells, spans, merged columns) on screen or on a printed page.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Friend Class ViewRow
        Public Row As Integer
        Public Y As Integer
        Public H As Integer
    End Class

    Friend Class GridPainter
        Public Sheet As SheetView
        Public Bounds As Rectangle
        Public TopRow As Integer
        Public LeftCol As Integer
        Public Frozen As Integer
        Public ShowRowHeader As Boolean = True
        Public ShowColumnHeader As Boolean = True
        Public ShowGrid As Boolean = True
        Public ForPrint As Boolean
        Public NoColor As Boolean
        Public BaseFont As Font = Control.DefaultFont

        Public HeaderH As Integer
        Public RowHeaderW As Integer
        Public DataLeft As Integer
        Public DataTop As Integer
        Public FrozenRight As Integer
        Public ColX As Integer()
        Public ColW As Integer()
        Public ViewRows As New List(Of ViewRow)
        Public HeaderRowY As New List(Of Integer)
        Public HeaderRowH As New List(Of Integer)
        Public LastFullRow As Integer = -1
        Public LastFullCol As Integer = -1

        Private Const Hidden As Integer = Integer.MinValue
        Private ReadOnly gridPen As New Pen(Color.FromArgb(212, 212, 212))
        Private ReadOnly headerPen As New Pen(Color.FromArgb(171, 171, 171))

        Public Sub Compute()
            Dim s As SheetView = Sheet
            HeaderH = 0
            HeaderRowY.Clear() : HeaderRowH.Clear()
            If ShowColumnHeader Then
                For Each hr As Row In s.ColumnHeader.Rows.List
                    HeaderRowY.Add(Bounds.Y + HeaderH)
                    Dim h As Integer = If(hr.Visible, CInt(hr.Height), 0)
                    HeaderRowH.Add(h)
                    HeaderH += h
                Next
            End If
            RowHeaderW = 0
            If ShowRowHeader Then
                For Each hc As Column In s.RowHeader.Columns.List
                    If hc.Visible Then RowHeaderW += CInt(hc.Width)
                Next
            End If
            DataLeft = Bounds.X + RowHeaderW
            DataTop = Bounds.Y + HeaderH
            Dim n As Integer = s.ColumnCount
            ReDim ColX(n - 1)
            ReDim ColW(n - 1)
            Dim x As Integer = DataLeft
            For c As Integer = 0 To n - 1
                ColX(c) = Hidden
                ColW(c) = If(s.ColumnList(c).Visible, Math.Max(0, CInt(s.ColumnList(c).Width)), 0)
            Next
            For c As Integer = 0 To Math.Min(Frozen, n) - 1
                If ColW(c) > 0 Then ColX(c) = x : x += ColW(c)
            Next
            FrozenRight = x
            LeftCol = Math.Max(LeftCol, Math.Min(Frozen, n))
            LastFullCol = Math.Min(Frozen, n) - 1
            For c As Integer = LeftCol To n - 1
                If ColW(c) > 0 Then
                    ColX(c) = x
                    x += ColW(c)
                    If x <= Bounds.Right Then LastFullCol = c
                End If
            Next
            Dim x2 As Integer = FrozenRight
            For c As Integer = LeftCol - 1 To Frozen Step -1
                If c < n AndAlso ColW(c) > 0 Then x2 -= ColW(c) : ColX(c) = x2
            Next
            ViewRows.Clear()
            Dim y As Integer = DataTop
            LastFullRow = TopRow - 1
            For r As Integer = Math.Max(0, TopRow) To s.RowCount - 1
                If y >= Bounds.Bottom Then Exit For
                Dim rw As Row = s.RowList(r)
                If rw.Visible AndAlso rw.Height > 0 Then
                    ViewRows.Add(New ViewRow() With {.Row = r, .Y = y, .H = CInt(rw.Height)})
                    y += CInt(rw.Height)
                    If y <= Bounds.Bottom Then LastFullRow = r
                Else
                    If y <= Bounds.Bottom Then LastFullRow = r
                End If
            Next
        End Sub

        Private Shared Function Key(r As Integer, c As Integer) As Long
            Return CLng(r) * 100000L + c
        End Function

        Private Function SpanRect(c1 As Integer, c2 As Integer, y As Integer, h As Integer) As Rectangle
            Dim left As Integer = Integer.MaxValue, right As Integer = Integer.MinValue
            For c As Integer = c1 To Math.Min(c2, ColX.Length - 1)
                If ColX(c) <> Hidden Then
                    left = Math.Min(left, ColX(c))
                    right = Math.Max(right, ColX(c) + ColW(c))
                End If
            Next
            If left = Integer.MaxValue Then Return Rectangle.Empty
            Return New Rectangle(left, y, right - left, h)
        End Function

        ' ---------------- painting ----------------
        Public Sub Paint(g As Graphics, Optional spread As FpSpread = Nothing)
            Dim s As SheetView = Sheet
            Dim n As Integer = s.ColumnCount
            ' data cells: spans and merged columns make anchors covering several cells
            Dim covered As New HashSet(Of Long)
            Dim anchors As New Dictionary(Of Long, Rectangle)
            Dim rowPos As New Dictionary(Of Integer, Integer)
            For i As Integer = 0 To ViewRows.Count - 1
                rowPos(ViewRows(i).Row) = i
            Next
            For i As Integer = 0 To ViewRows.Count - 1
                Dim vr As ViewRow = ViewRows(i)
                For Each kv In s.RowList(vr.Row).Data
                    Dim d As CellData = kv.Value
                    If (d.ColumnSpan > 1 OrElse d.RowSpan > 1) AndAlso kv.Key < n Then
                        Dim last As Integer = i
                        While last + 1 < ViewRows.Count AndAlso ViewRows(last + 1).Row < vr.Row + d.RowSpan
                            last += 1
                        End While
                        Dim rc As Rectangle = SpanRect(kv.Key, kv.Key + d.ColumnSpan - 1, vr.Y, ViewRows(last).Y + ViewRows(last).H - vr.Y)
                        If Not rc.IsEmpty Then
                            anchors(Key(vr.Row, kv.Key)) = rc
                            For j As Integer = i To last
                                For c As Integer = kv.Key To Math.Min(n - 1, kv.Key + d.ColumnSpan - 1)
                                    If j <> i OrElse c <> kv.Key Then covered.Add(Key(ViewRows(j).Row, c))
                                Next
                            Next
                        End If
                    End If
                Next
            Next
            For c As Integer = 0 To n - 1
                ' Every merge policy other than None is handled the same way. Runs of equal,
                ' non-empty text in one column are joined whatever the column to the left does.
                ' The library's Restricted policy merges only where the cells to the left are
                ' merged too.
                If s.ColumnList(c).MergeValue <> MergePolicy.None AndAlso ColX(c) <> Hidden Then
                    Dim i As Integer = 0
                    While i < ViewRows.Count
                        Dim t As String = s.Cells.Area.GetText(ViewRows(i).Row, c)
                        Dim last As Integer = i
                        While t <> "" AndAlso last + 1 < ViewRows.Count AndAlso s.Cells.Area.GetText(ViewRows(last + 1).Row, c) = t
                            last += 1
                        End While
                        If last > i Then
                            anchors(Key(ViewRows(i).Row, c)) = New Rectangle(ColX(c), ViewRows(i).Y, ColW(c), ViewRows(last).Y + ViewRows(last).H - ViewRows(i).Y)
                            For j As Integer = i + 1 To last
                                covered.Add(Key(ViewRows(j).Row, c))
                            Next
                        End If
                        i = last + 1
                    End While
                End If
            Next

            Dim state As Drawing2D.GraphicsState = g.Save()
            For pass As Integer = 0 To 1
                Dim clip As Rectangle
                If pass = 0 Then
                    clip = Rectangle.FromLTRB(FrozenRight, DataTop, Bounds.Right, Bounds.Bottom)
                Else
                    clip = Rectangle.FromLTRB(DataLeft, DataTop, FrozenRight, Bounds.Bottom)
                End If
                If clip.Width <= 0 OrElse clip.Height <= 0 Then Continue For
                g.SetClip(clip)
                For Each vr As ViewRow In ViewRows
                    For c As Integer = 0 To n - 1
                        If ColX(c) = Hidden OrElse ColW(c) = 0 Then Continue For
                        If (pass = 1) <> (c < Frozen) Then Continue For
                        Dim k As Long = Key(vr.Row, c)
                        If covered.Contains(k) Then Continue For
                        Dim rc As Rectangle = Nothing
                        If Not anchors.TryGetValue(k, rc) Then rc = New Rectangle(ColX(c), vr.Y, ColW(c), vr.H)
                        If rc.Right < clip.Left OrElse rc.Left > clip.Right Then Continue For
                        PaintCell(g, vr.Row, c, rc, spread)
                    Next
                Next
            Next
            g.Restore(state)

            ' column header
            If HeaderH > 0 Then
                state = g.Save()
                Dim hcover As New HashSet(Of Long)
                For c As Integer = 0 To n - 1
                    For Each kv In s.ColumnList(c).HeaderData
                        If kv.Key < HeaderRowY.Count AndAlso (kv.Value.ColumnSpan > 1 OrElse kv.Value.RowSpan > 1) Then
                            For hr As Integer = kv.Key To Math.Min(HeaderRowY.Count - 1, kv.Key + kv.Value.RowSpan - 1)
                                For cc As Integer = c To Math.Min(n - 1, c + kv.Value.ColumnSpan - 1)
                                    If hr <> kv.Key OrElse cc <> c Then hcover.Add(Key(hr, cc))
                                Next
                            Next
                        End If
                    Next
                Next
                For pass As Integer = 0 To 1
                    Dim clip As Rectangle = If(pass = 0, Rectangle.FromLTRB(FrozenRight, Bounds.Y, Bounds.Right, DataTop), Rectangle.FromLTRB(DataLeft, Bounds.Y, FrozenRight, DataTop))
                    If clip.Width <= 0 Then Continue For
                    g.SetClip(clip)
                    For hr As Integer = 0 To HeaderRowY.Count - 1
                        For c As Integer = 0 To n - 1
                            If (pass = 1) <> (c < Frozen) Then Continue For
                            If hcover.Contains(Key(hr, c)) Then Continue For
                            Dim d As CellData = Nothing
                            s.ColumnList(c).HeaderData.TryGetValue(hr, d)
                            Dim cs As Integer = If(d Is Nothing, 1, d.ColumnSpan)
                            Dim rs As Integer = If(d Is Nothing, 1, d.RowSpan)
                            Dim lastHr As Integer = Math.Min(HeaderRowY.Count - 1, hr + rs - 1)
                            Dim rc As Rectangle = SpanRect(c, c + cs - 1, HeaderRowY(hr), HeaderRowY(lastHr) + HeaderRowH(lastHr) - HeaderRowY(hr))
                            If rc.IsEmpty OrElse rc.Height = 0 Then Continue For
                            Dim txt As String = s.ColumnHeader.Cells.Area.GetText(hr, c)
                            Dim ind As String = ""
                            If hr = HeaderRowY.Count - 1 OrElse lastHr = HeaderRowY.Count - 1 Then
                                ' Only an ascending sort puts a mark after the header text. A
                                ' column sorted descending shows no mark here, whereas the library
                                ' draws a descending indicator for it.
                                If s.ColumnList(c).SortIndicator = SortIndicator.Ascending Then ind = " ▲"
                            End If
                            PaintHeaderCell(g, rc, txt & ind, d, spread IsNot Nothing AndAlso Not ForPrint AndAlso c = s.ActiveColumnIndex AndAlso s.OperationMode = OperationMode.Normal)
                        Next
                    Next
                Next
                g.Restore(state)
            End If

            ' row header and corner
            If RowHeaderW > 0 Then
                For Each vr As ViewRow In ViewRows
                    Dim x As Integer = Bounds.X
                    For hc As Integer = 0 To s.RowHeader.Columns.Count - 1
                        Dim col As Column = s.RowHeader.Columns(hc)
                        If Not col.Visible Then Continue For
                        Dim d As CellData = Nothing
                        s.RowList(vr.Row).HeaderData.TryGetValue(hc, d)
                        PaintHeaderCell(g, New Rectangle(x, vr.Y, CInt(col.Width), vr.H), s.RowHeader.Cells.Area.GetText(vr.Row, hc), d, spread IsNot Nothing AndAlso Not ForPrint AndAlso vr.Row = s.ActiveRowIndex)
                        x += CInt(col.Width)
                    Next
                Next
                If HeaderH > 0 Then PaintHeaderCell(g, New Rectangle(Bounds.X, Bounds.Y, RowHeaderW, HeaderH), "", Nothing, False)
            End If
        End Sub

        Private Sub PaintHeaderCell(g As Graphics, rc As Rectangle, text As String, d As CellData, highlight As Boolean)
            Dim back As Color = If(highlight, Color.FromArgb(225, 225, 225), Color.FromArgb(246, 246, 246))
            If d IsNot Nothing AndAlso Not d.BackColor.IsEmpty Then back = d.BackColor
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rc)
            End Using
            g.DrawRectangle(headerPen, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
            Dim fore As Color = If(d IsNot Nothing AndAlso Not d.ForeColor.IsEmpty, d.ForeColor, Color.FromArgb(68, 68, 68))
            Using sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                sf.Trimming = StringTrimming.None
                Using b As New SolidBrush(fore)
                    g.DrawString(text, BaseFont, b, New RectangleF(rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2), sf)
                End Using
            End Using
        End Sub

        Private Function IsHighlighted(row As Integer, col As Integer) As Boolean
            Dim s As SheetView = Sheet
            Select Case s.OperationMode
                Case OperationMode.RowMode, OperationMode.SingleSelect
                    If row = s.ActiveRowIndex Then Return True
            End Select
            If s.IsSelected(row, col) Then
                ' a lone one-cell selection on the active cell shows only the focus frame
                If s.SelectionCount = 1 AndAlso s.GetSelection(0).RowCount = 1 AndAlso s.GetSelection(0).ColumnCount = 1 AndAlso s.OperationMode = OperationMode.Normal Then Return False
                Return True
            End If
            Return False
        End Function

        Private Sub PaintCell(g As Graphics, r As Integer, c As Integer, rc As Rectangle, spread As FpSpread)
            Dim s As SheetView = Sheet
            Dim d As CellData = s.Cells.Area.GetData(r, c, False)
            Dim back As Color = If(NoColor, Color.White, s.GetBackColor(r, c))
            Dim fore As Color = If(NoColor, Color.Black, s.GetForeColor(r, c))
            If spread IsNot Nothing AndAlso Not ForPrint AndAlso IsHighlighted(r, c) Then
                back = Color.FromArgb((back.R * 2 + 204) \ 3, (back.G * 2 + 228) \ 3, (back.B * 2 + 247) \ 3)
            End If
            Using b As New SolidBrush(back)
                g.FillRectangle(b, rc)
            End Using
            Dim ct As ICellType = s.GetCellType(r, c)
            Dim font As Font = BaseFont
            If TypeOf ct Is CheckBoxCellType Then
                Dim sz As Integer = Math.Min(13, Math.Min(rc.Width, rc.Height) - 2)
                If sz > 2 Then
                    Dim box As New Rectangle(rc.X + (rc.Width - sz) \ 2, rc.Y + (rc.Height - sz) \ 2, sz, sz)
                    Dim st As ButtonState = ButtonState.Flat
                    If CheckBoxCellType.IsChecked(If(d Is Nothing, Nothing, d.Value)) Then st = st Or ButtonState.Checked
                    ControlPaint.DrawCheckBox(g, box, st)
                End If
            Else
                Dim text As String = s.Cells.Area.GetText(r, c)
                If text <> "" Then
                    Using sf As New StringFormat()
                        Select Case s.GetHAlign(r, c)
                            Case CellHorizontalAlignment.Center : sf.Alignment = StringAlignment.Center
                            Case CellHorizontalAlignment.Right : sf.Alignment = StringAlignment.Far
                            Case Else : sf.Alignment = StringAlignment.Near
                        End Select
                        ' Vertical alignment comes from the column alone, and any value except
                        ' Top, Bottom included, centres the text. The library honours a cell's own
                        ' setting and draws bottom-aligned text at the bottom of the cell.
                        Select Case s.ColumnList(c).VerticalAlignment
                            Case CellVerticalAlignment.Top : sf.LineAlignment = StringAlignment.Near
                            Case Else : sf.LineAlignment = StringAlignment.Center
                        End Select
                        Dim wrap As Boolean = False
                        Dim shrink As Boolean = False
                        If TypeOf ct Is TextCellType Then
                            Dim tc As TextCellType = DirectCast(ct, TextCellType)
                            wrap = tc.Multiline OrElse tc.WordWrap
                            shrink = tc.ShrinkToFit
                        ElseIf TypeOf ct Is GeneralCellType Then
                            wrap = DirectCast(ct, GeneralCellType).WordWrap
                        End If
                        If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                        sf.Trimming = StringTrimming.None
                        Dim area As New RectangleF(rc.X + 2, rc.Y + 1, rc.Width - 4, rc.Height - 2)
                        Dim useFont As Font = font
                        Dim shrunk As Font = Nothing
                        If shrink Then
                            Dim w As Single = g.MeasureString(text, font).Width
                            If w > area.Width AndAlso area.Width > 4 Then
                                shrunk = New Font(font.FontFamily, Math.Max(4.0F, font.Size * area.Width / w), font.Style)
                                useFont = shrunk
                            End If
                        End If
                        Using b As New SolidBrush(fore)
                            g.DrawString(text, useFont, b, area, sf)
                        End Using
                        If shrunk IsNot Nothing Then shrunk.Dispose()
                    End Using
                End If
            End If
            If ShowGrid Then
                ' Any grid line type except None draws the same light grey one-pixel line, so the
                ' colour set on the sheet's grid lines is not used, unlike the library.
                If s.VerticalGridLine Is Nothing OrElse s.VerticalGridLine.Type <> GridLineType.None Then g.DrawLine(gridPen, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                If s.HorizontalGridLine Is Nothing OrElse s.HorizontalGridLine.Type <> GridLineType.None Then g.DrawLine(gridPen, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            End If
            Dim border As FarPoint.Win.ComplexBorder = If(d IsNot Nothing AndAlso d.Border IsNot Nothing, d.Border, s.ColumnList(c).Border)
            If border IsNot Nothing Then
                DrawSide(g, border.Left, rc.Left, rc.Top, rc.Left, rc.Bottom - 1)
                DrawSide(g, border.Top, rc.Left, rc.Top, rc.Right - 1, rc.Top)
                DrawSide(g, border.Right, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                DrawSide(g, border.Bottom, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            End If
            If spread IsNot Nothing AndAlso Not ForPrint AndAlso spread.Focused AndAlso r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex AndAlso s.OperationMode <> OperationMode.RowMode AndAlso s.OperationMode <> OperationMode.ReadOnly Then
                Using p As New Pen(Color.FromArgb(33, 115, 70), 2)
                    g.DrawRectangle(p, rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2)
                End Using
            End If
        End Sub

        Private Shared Sub DrawSide(g As Graphics, side As FarPoint.Win.ComplexBorderSide, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            ' Each side is drawn one pixel wide. Dotted gets a dot pattern, and both double styles
            ' get a second line two pixels above or to the left. Every other style, thick and
            ' dashed ones included, comes out as a thin solid line, unlike the library, which
            ' draws each style with its own width and dash.
            If side Is Nothing OrElse side.Style = FarPoint.Win.ComplexBorderSideStyle.None Then Return
            Using p As New Pen(If(side.Color.IsEmpty, Color.Black, side.Color))
                If side.Style = FarPoint.Win.ComplexBorderSideStyle.Dotted Then p.DashStyle = Drawing2D.DashStyle.Dot
                g.DrawLine(p, x1, y1, x2, y2)
                If side.Style = FarPoint.Win.ComplexBorderSideStyle.DoubleLine OrElse side.Style = FarPoint.Win.ComplexBorderSideStyle.DoubleSolid Then
                    If y1 = y2 Then g.DrawLine(p, x1, y1 - 2, x2, y2 - 2) Else g.DrawLine(p, x1 - 2, y1, x2 - 2, y2)
                End If
            End Using
        End Sub

        ' ---------------- hit testing ----------------
        ''' <summary>0 nothing, 1 cell, 2 column header, 3 row header, 4 corner.</summary>
        Public Function HitTest(pt As Point, ByRef row As Integer, ByRef col As Integer) As Integer
            row = -1 : col = -1
            If Not Bounds.Contains(pt) Then Return 0
            Dim inHeader As Boolean = pt.Y < DataTop
            Dim inRowHeader As Boolean = pt.X < DataLeft
            If inHeader AndAlso inRowHeader Then Return 4
            If Not inRowHeader Then
                For c As Integer = 0 To ColX.Length - 1
                    If ColX(c) <> Hidden AndAlso ColW(c) > 0 AndAlso pt.X >= ColX(c) AndAlso pt.X < ColX(c) + ColW(c) Then
                        If c >= Frozen AndAlso pt.X < FrozenRight Then Continue For
                        col = c
                        Exit For
                    End If
                Next
                If col < 0 Then Return 0
            Else
                col = 0
            End If
            If inHeader Then
                For hr As Integer = 0 To HeaderRowY.Count - 1
                    If pt.Y >= HeaderRowY(hr) AndAlso pt.Y < HeaderRowY(hr) + HeaderRowH(hr) Then row = hr
                Next
                Return If(row >= 0, 2, 0)
            End If
            For Each vr As ViewRow In ViewRows
                If pt.Y >= vr.Y AndAlso pt.Y < vr.Y + vr.H Then
                    row = vr.Row
                    Return If(inRowHeader, 3, 1)
                End If
            Next
            Return 0
        End Function

        Public Function CellRect(row As Integer, col As Integer) As Rectangle
            If col < 0 OrElse col >= ColX.Length OrElse ColX(col) = Hidden Then Return Rectangle.Empty
            For Each vr As ViewRow In ViewRows
                If vr.Row = row Then Return New Rectangle(ColX(col), vr.Y, ColW(col), vr.H)
            Next
            Return Rectangle.Empty
        End Function
    End Class

End Namespace
