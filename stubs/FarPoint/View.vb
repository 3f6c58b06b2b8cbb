' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' FpSpread on screen: scroll bars, tab strip, mouse and keys, in-place editing, text tips.
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread

    Partial Public Class FpSpread
        Private vbar As VScrollBar
        Private hbar As HScrollBar
        Private tip As ToolTip
        Private topRow As Integer
        Private leftCol As Integer
        Private painter As GridPainter
        Private tabRect As Rectangle
        Private tabRects As New List(Of Rectangle)
        Private editor As Control
        Private editRow As Integer = -1
        Private editCol As Integer = -1
        Private tipKey As String = ""
        Private anchorRow As Integer
        Private anchorCol As Integer
        Private inLayout As Boolean
        Private resizeCol As Integer = -1
        Private resizeStartX As Integer
        Private resizeStartW As Single
        Private savedCursor As Cursor

        Private Sub InitView()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.FromArgb(240, 240, 240)
            vbar = New VScrollBar() With {.Visible = False}
            hbar = New HScrollBar() With {.Visible = False}
            AddHandler vbar.ValueChanged, Sub(s, e)
                                              If inLayout Then Return
                                              EndEdit(True)
                                              topRow = vbar.Value
                                              Invalidate()
                                          End Sub
            AddHandler hbar.ValueChanged, Sub(s, e)
                                              If inLayout Then Return
                                              EndEdit(True)
                                              leftCol = hbar.Value + FrozenCount()
                                              Invalidate()
                                          End Sub
            Controls.Add(vbar)
            Controls.Add(hbar)
            tip = New ToolTip()
        End Sub

        Friend Sub SheetsChanged()
            If activeIndex >= sheetsObj.Count Then activeIndex = Math.Max(0, sheetsObj.Count - 1)
            For Each s As SheetView In sheetsObj.List
                s.Owner = Me
            Next
            topRow = 0
            leftCol = 0
            Invalidate()
        End Sub

        Friend Sub SheetChanged(sheet As SheetView)
            If sheet Is ActiveSheet Then Invalidate()
        End Sub

        Private Function FrozenCount() As Integer
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return 0
            Return Math.Max(0, Math.Min(s.FrozenColumnCount, s.ColumnCount))
        End Function

        ' ---------------- layout ----------------
        Private Function ShowTabs() As Boolean
            Return TabStripPolicy = TabStripPolicy.Always OrElse sheetsObj.Count > 1
        End Function

        Private Function NewPainter(area As Rectangle) As GridPainter
            Dim s As SheetView = ActiveSheet
            Return New GridPainter() With {.Sheet = s, .Bounds = area, .TopRow = topRow, .LeftCol = leftCol, .Frozen = FrozenCount(), .BaseFont = Font}
        End Function

        ''' <summary>Places scroll bars and tab strip, clamps scrolling, and makes the painter for the current view.</summary>
        Private Sub LayoutView()
            inLayout = True
            Try
                Dim s As SheetView = ActiveSheet
                Dim client As Rectangle = ClientRectangle
                If BorderStyle <> BorderStyle.None Then client.Inflate(-1, -1)
                Dim tabH As Integer = If(ShowTabs(), 22, 0)
                Dim sbW As Integer = SystemInformation.VerticalScrollBarWidth
                Dim sbH As Integer = SystemInformation.HorizontalScrollBarHeight
                Dim needV As Boolean = False
                Dim needH As Boolean = HorizontalScrollBarPolicy = ScrollBarPolicy.Always
                Dim lastTop As Integer = 0, lastLeft As Integer = 0
                Dim area As Rectangle
                Dim bottomH As Integer
                For pass As Integer = 0 To 2
                    bottomH = If(tabH > 0, Math.Max(tabH, sbH), If(needH, sbH, 0))
                    area = New Rectangle(client.X, client.Y, client.Width - If(needV, sbW, 0), client.Height - bottomH)
                    If s Is Nothing Then Exit For
                    Dim p As GridPainter = NewPainter(area)
                    p.TopRow = 0 : p.LeftCol = 0
                    p.Compute()
                    lastTop = LastTopRow(s, area.Bottom - p.DataTop)
                    lastLeft = LastLeftColumn(s, area.Right - p.FrozenRight, FrozenCount())
                    Dim v As Boolean = lastTop > 0
                    Dim h As Boolean = HorizontalScrollBarPolicy = ScrollBarPolicy.Always OrElse (HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso lastLeft > FrozenCount())
                    If v = needV AndAlso h = needH Then Exit For
                    needV = v : needH = h
                Next
                bottomH = If(tabH > 0, Math.Max(tabH, sbH), If(needH, sbH, 0))
                area = New Rectangle(client.X, client.Y, client.Width - If(needV, sbW, 0), client.Height - bottomH)
                topRow = Math.Max(0, Math.Min(topRow, lastTop))
                leftCol = Math.Max(FrozenCount(), Math.Min(leftCol, lastLeft))
                vbar.Visible = needV
                If needV Then
                    vbar.SetBounds(client.Right - sbW, client.Y, sbW, area.Height)
                    Dim page As Integer = Math.Max(1, area.Height \ 20)
                    vbar.Minimum = 0
                    vbar.LargeChange = page
                    vbar.SmallChange = 1
                    vbar.Maximum = lastTop + page - 1
                    vbar.Value = topRow
                End If
                Dim tabW As Integer = 0
                tabRect = Rectangle.Empty
                If tabH > 0 Then
                    tabW = If(needH, CInt(client.Width * Math.Max(0.1, Math.Min(0.9, TabStripRatio))), client.Width)
                    tabRect = New Rectangle(client.X, client.Bottom - bottomH, tabW, bottomH)
                End If
                hbar.Visible = needH
                If needH Then
                    hbar.SetBounds(client.X + tabW, client.Bottom - bottomH, client.Width - tabW - If(needV AndAlso tabH = 0, sbW, 0), bottomH)
                    hbar.Minimum = 0
                    hbar.LargeChange = 1
                    hbar.SmallChange = 1
                    hbar.Maximum = Math.Max(0, lastLeft - FrozenCount())
                    hbar.Value = Math.Max(0, Math.Min(hbar.Maximum, leftCol - FrozenCount()))
                End If
                If s IsNot Nothing Then
                    painter = NewPainter(area)
                    painter.Compute()
                Else
                    painter = Nothing
                End If
            Finally
                inLayout = False
            End Try
        End Sub

        Private Shared Function LastTopRow(s As SheetView, height As Integer) As Integer
            Dim used As Integer = 0
            For r As Integer = s.RowCount - 1 To 0 Step -1
                Dim rw As Row = s.RowList(r)
                If rw.Visible Then
                    used += CInt(rw.Height)
                    If used > height Then Return r + 1
                End If
            Next
            Return 0
        End Function

        Private Shared Function LastLeftColumn(s As SheetView, width As Integer, frozen As Integer) As Integer
            Dim used As Integer = 0
            For c As Integer = s.ColumnCount - 1 To frozen Step -1
                Dim col As Column = s.ColumnList(c)
                If col.Visible Then
                    used += CInt(col.Width)
                    If used > width Then Return Math.Min(c + 1, s.ColumnCount - 1)
                End If
            Next
            Return frozen
        End Function

        ' ---------------- painting ----------------
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            LayoutView()
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            If painter IsNot Nothing Then painter.Paint(g, Me)
            If Not tabRect.IsEmpty Then PaintTabs(g)
            If BorderStyle <> BorderStyle.None Then
                ControlPaint.DrawBorder(g, ClientRectangle, Color.FromArgb(171, 171, 171), ButtonBorderStyle.Solid)
            End If
            If editor IsNot Nothing Then PlaceEditor()
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>
        ''' No scroll buttons are ever drawn on the tab strip, so TabStripButtonPolicy changes
        ''' nothing here, while the library draws buttons for moving through the sheet tabs.
        ''' </summary>
        Private Sub PaintTabs(g As Graphics)
            Using b As New SolidBrush(SystemColors.Control)
                g.FillRectangle(b, tabRect)
            End Using
            tabRects.Clear()
            Dim x As Integer = tabRect.X + 4
            Dim tabFont As Font = If(TabStrip.DefaultSheetTab.Font, Font)
            For i As Integer = 0 To sheetsObj.Count - 1
                Dim name As String = If(sheetsObj(i).SheetName, "Sheet" & (i + 1))
                Dim w As Integer = CInt(g.MeasureString(name, tabFont).Width) + 16
                Dim rc As New Rectangle(x, tabRect.Y, w, tabRect.Height - 2)
                tabRects.Add(rc)
                Using b As New SolidBrush(If(i = activeIndex, Color.White, Color.FromArgb(225, 225, 225)))
                    g.FillRectangle(b, rc)
                End Using
                g.DrawRectangle(Pens.Gray, rc)
                Using sf As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    g.DrawString(name, tabFont, If(i = activeIndex, Brushes.DarkGreen, Brushes.Black), rc, sf)
                End Using
                x += w + 2
            Next
        End Sub

        ' ---------------- scrolling ----------------
        ''' <summary>Scrolls so that the cell shows at the asked position.</summary>
        Public Sub ShowCell(rowViewport As Integer, columnViewport As Integer, row As Integer, column As Integer, verticalPosition As VerticalPosition, horizontalPosition As HorizontalPosition)
            If ActiveSheet Is Nothing Then Return
            LayoutView()
            Dim rowsShown As Integer = If(painter Is Nothing, 10, Math.Max(1, painter.LastFullRow - topRow + 1))
            Select Case verticalPosition
                Case VerticalPosition.Top : topRow = row
                Case VerticalPosition.Center : topRow = row - rowsShown \ 2
                Case Else
                    If row < topRow Then
                        topRow = row
                    ElseIf painter IsNot Nothing AndAlso row > painter.LastFullRow Then
                        topRow = row - rowsShown + 1
                    End If
            End Select
            topRow = Math.Max(0, topRow)
            If column >= FrozenCount() Then
                If horizontalPosition = HorizontalPosition.Left OrElse column < leftCol Then
                    leftCol = column
                ElseIf painter IsNot Nothing AndAlso column > painter.LastFullCol Then
                    leftCol = column
                End If
            End If
            Invalidate()
        End Sub

        Private Sub EnsureVisible(row As Integer, column As Integer)
            ShowCell(0, 0, row, column, VerticalPosition.Nearest, HorizontalPosition.Nearest)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            EndEdit(True)
            topRow = Math.Max(0, topRow - (e.Delta \ 120) * 3)
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            EndEdit(True)
            Invalidate()
        End Sub

        ' ---------------- mouse ----------------
        Private Function HitTest(pt As Point, ByRef row As Integer, ByRef col As Integer) As Integer
            If painter Is Nothing Then LayoutView()
            If painter Is Nothing Then Return 0
            Return painter.HitTest(pt, row, col)
        End Function

        ''' <summary>
        ''' Only column edges in the header band can be dragged here, while the library also lets
        ''' row heights be dragged at the row header edges.
        ''' </summary>
        Private Function ColumnEdgeAt(pt As Point) As Integer
            If painter Is Nothing OrElse pt.Y >= painter.DataTop OrElse pt.X < painter.DataLeft Then Return -1
            For c As Integer = 0 To painter.ColX.Length - 1
                If painter.ColX(c) <> Integer.MinValue AndAlso painter.ColW(c) > 0 AndAlso Math.Abs(pt.X - (painter.ColX(c) + painter.ColW(c))) <= 2 Then Return c
            Next
            Return -1
        End Function

        Private Function RowModeSelect() As Boolean
            Dim s As SheetView = ActiveSheet
            Return s.OperationMode = OperationMode.RowMode OrElse s.OperationMode = OperationMode.ExtendedSelect OrElse s.OperationMode = OperationMode.MultiSelect OrElse s.OperationMode = OperationMode.SingleSelect
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            EndEdit(True)
            Dim s As SheetView = ActiveSheet
            For i As Integer = 0 To tabRects.Count - 1
                If tabRects(i).Contains(e.Location) Then
                    ActiveSheetIndex = i
                    Return
                End If
            Next
            If s Is Nothing Then Return
            Dim edge As Integer = ColumnEdgeAt(e.Location)
            If edge >= 0 AndAlso e.Button = MouseButtons.Left Then
                resizeCol = edge
                resizeStartX = e.X
                resizeStartW = s.ColumnList(edge).Width
                Return
            End If
            Dim row, col As Integer
            Dim kind As Integer = HitTest(e.Location, row, col)
            ' A column header click (kind 2) only raises CellClick here and selects nothing, while
            ' in Normal operation mode the library selects the whole column.
            If kind = 0 OrElse kind = 4 Then Return
            Dim args As New CellClickEventArgs(s, row, col, e.X, e.Y, e.Button, kind = 2, kind = 3)
            If e.Button = MouseButtons.Left Then
                If kind = 1 Then
                    SelectByClick(s, row, col, False)
                ElseIf kind = 3 Then
                    SelectByClick(s, row, 0, True)
                End If
            End If
            OnCellClick(args)
            If args.Cancel OrElse kind <> 1 OrElse e.Button <> MouseButtons.Left Then Return
            If TypeOf s.GetCellType(row, col) Is CheckBoxCellType AndAlso CanToggle(s, row, col) Then
                s.Cells(row, col).Value = Not CheckBoxCellType.IsChecked(s.Cells(row, col).Value)
                OnChange(New ChangeEventArgs(s, row, col))
            End If
        End Sub

        Private Sub SelectByClick(s As SheetView, row As Integer, col As Integer, wholeRow As Boolean)
            Dim rowWise As Boolean = wholeRow OrElse RowModeSelect()
            Dim multi As Boolean = s.OperationMode <> OperationMode.SingleSelect AndAlso s.OperationMode <> OperationMode.RowMode
            If multi AndAlso (ModifierKeys And Keys.Shift) = Keys.Shift Then
                Dim r1 As Integer = Math.Min(anchorRow, row), r2 As Integer = Math.Max(anchorRow, row)
                Dim c1 As Integer = Math.Min(anchorCol, col), c2 As Integer = Math.Max(anchorCol, col)
                If rowWise Then
                    s.SelectOnly(r1, -1, r2 - r1 + 1, -1)
                Else
                    s.SelectOnly(r1, c1, r2 - r1 + 1, c2 - c1 + 1)
                End If
            Else
                If Not (multi AndAlso (ModifierKeys And Keys.Control) = Keys.Control) Then s.SelectionList.Clear()
                If rowWise Then s.SelectionList.Add(New Model.CellRange(row, -1, 1, -1)) Else s.SelectionList.Add(New Model.CellRange(row, col, 1, 1))
                anchorRow = row : anchorCol = col
            End If
            s.SetActiveCell(row, col)
        End Sub

        Private Shared Function CanToggle(s As SheetView, row As Integer, col As Integer) As Boolean
            Return s.OperationMode <> OperationMode.ReadOnly AndAlso Not s.IsLocked(row, col)
        End Function

        Private Shared Function CanEdit(s As SheetView, row As Integer, col As Integer) As Boolean
            If s.IsLocked(row, col) Then Return False
            Select Case s.OperationMode
                Case OperationMode.Normal, OperationMode.RowMode
                Case Else
                    Return False
            End Select
            Dim ct As ICellType = s.GetCellType(row, col)
            If TypeOf ct Is CheckBoxCellType Then Return False
            If TypeOf ct Is TextCellType AndAlso DirectCast(ct, TextCellType).Static Then Return False
            Return True
        End Function

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing OrElse resizeCol >= 0 Then Return
            Dim row, col As Integer
            Dim kind As Integer = HitTest(e.Location, row, col)
            If kind = 0 OrElse kind = 4 Then Return
            Dim args As New CellClickEventArgs(s, row, col, e.X, e.Y, e.Button, kind = 2, kind = 3)
            OnCellDoubleClick(args)
            If Not args.Cancel AndAlso kind = 1 AndAlso e.Button = MouseButtons.Left AndAlso CanEdit(s, row, col) Then BeginEdit(row, col, Nothing)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim s As SheetView = ActiveSheet
            If s Is Nothing Then Return
            If resizeCol >= 0 Then
                s.ColumnList(resizeCol).Width = Math.Max(4, resizeStartW + e.X - resizeStartX)
                Invalidate()
                Return
            End If
            If ColumnEdgeAt(e.Location) >= 0 Then
                If Cursor IsNot Cursors.VSplit Then
                    savedCursor = Cursor
                    Cursor = Cursors.VSplit
                End If
            ElseIf Cursor Is Cursors.VSplit AndAlso savedCursor IsNot Nothing Then
                Cursor = savedCursor
            End If
            ' Fixed and Floating are treated alike here: the tip always shows just below and right
            ' of the pointer, while the library places the tip differently for the two policies.
            If TextTipPolicy = TextTipPolicy.Off Then Return
            Dim row, col As Integer
            Dim kind As Integer = HitTest(e.Location, row, col)
            Dim k As String = kind & ":" & row & ":" & col
            If k = tipKey Then Return
            tipKey = k
            tip.Hide(Me)
            If kind <> 1 AndAlso kind <> 2 AndAlso kind <> 3 Then Return
            Dim args As New TextTipFetchEventArgs(row, col, kind = 2)
            OnTextTipFetch(args)
            If args.ShowTip Then
                Dim text As String = If(kind = 2, s.ColumnHeader.Cells(row, col).Text, s.Cells(row, col).Text)
                If Not String.IsNullOrEmpty(text) Then tip.Show(text, Me, e.X + 12, e.Y + 18)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            resizeCol = -1
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            tipKey = ""
            tip.Hide(Me)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        ' ---------------- keys ----------------
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            ' Tab is not claimed here, so it moves focus away from the control, while the library
            ' moves the active cell to the next cell.
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.PageUp, Keys.PageDown, Keys.Home, Keys.End, Keys.Enter
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim s As SheetView = ActiveSheet
            If e.Handled OrElse s Is Nothing OrElse s.RowCount = 0 OrElse s.ColumnCount = 0 Then Return
            Dim r As Integer = s.ActiveRowIndex, c As Integer = s.ActiveColumnIndex
            Dim page As Integer = If(painter Is Nothing, 10, Math.Max(1, painter.LastFullRow - topRow))
            Select Case e.KeyCode
                Case Keys.Up : r = NextRow(s, r, -1)
                Case Keys.Down, Keys.Enter : r = NextRow(s, r, 1)
                Case Keys.Left : c = NextCol(s, c, -1)
                Case Keys.Right : c = NextCol(s, c, 1)
                Case Keys.PageUp : r = Math.Max(0, r - page)
                Case Keys.PageDown : r = Math.Min(s.RowCount - 1, r + page)
                Case Keys.Home : c = NextCol(s, -1, 1) : If e.Control Then r = 0
                Case Keys.End : c = NextCol(s, s.ColumnCount, -1) : If e.Control Then r = s.RowCount - 1
                Case Keys.F2
                    If CanEdit(s, r, c) Then BeginEdit(r, c, Nothing)
                    Return
                Case Keys.Space
                    If TypeOf s.GetCellType(r, c) Is CheckBoxCellType AndAlso CanToggle(s, r, c) Then
                        s.Cells(r, c).Value = Not CheckBoxCellType.IsChecked(s.Cells(r, c).Value)
                        OnChange(New ChangeEventArgs(s, r, c))
                    End If
                    Return
                ' Clipboard keys such as Ctrl+C and Ctrl+V end up here and do nothing, while the
                ' library copies and pastes cells through its input map.
                Case Else
                    Return
            End Select
            e.Handled = True
            If r <> s.ActiveRowIndex OrElse c <> s.ActiveColumnIndex Then
                If e.Shift AndAlso RowModeSelect() = False Then
                    s.SelectOnly(Math.Min(anchorRow, r), Math.Min(anchorCol, c), Math.Abs(anchorRow - r) + 1, Math.Abs(anchorCol - c) + 1)
                Else
                    s.SelectionList.Clear()
                    If RowModeSelect() Then s.SelectionList.Add(New Model.CellRange(r, -1, 1, -1)) Else s.SelectionList.Add(New Model.CellRange(r, c, 1, 1))
                    anchorRow = r : anchorCol = c
                End If
                s.SetActiveCell(r, c)
                EnsureVisible(r, c)
            End If
        End Sub

        Private Shared Function NextRow(s As SheetView, r As Integer, dir As Integer) As Integer
            Dim i As Integer = r + dir
            While i >= 0 AndAlso i < s.RowCount
                If s.RowList(i).Visible Then Return i
                i += dir
            End While
            Return r
        End Function

        Private Shared Function NextCol(s As SheetView, c As Integer, dir As Integer) As Integer
            Dim i As Integer = c + dir
            While i >= 0 AndAlso i < s.ColumnCount
                If s.ColumnList(i).Visible Then Return i
                i += dir
            End While
            Return Math.Max(0, Math.Min(c, s.ColumnCount - 1))
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Dim s As SheetView = ActiveSheet
            If e.Handled OrElse s Is Nothing OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = " "c Then Return
            If s.ActiveRowIndex < s.RowCount AndAlso s.ActiveColumnIndex < s.ColumnCount AndAlso CanEdit(s, s.ActiveRowIndex, s.ActiveColumnIndex) Then
                BeginEdit(s.ActiveRowIndex, s.ActiveColumnIndex, e.KeyChar.ToString())
                e.Handled = True
            End If
        End Sub

        ' ---------------- editing ----------------
        Private Sub BeginEdit(row As Integer, col As Integer, firstText As String)
            EndEdit(True)
            Dim s As SheetView = ActiveSheet
            EnsureVisible(row, col)
            LayoutView()
            editRow = row : editCol = col
            Dim ct As ICellType = s.GetCellType(row, col)
            If TypeOf ct Is ComboBoxCellType Then
                Dim cct As ComboBoxCellType = DirectCast(ct, ComboBoxCellType)
                Dim cb As New ComboBox() With {.DropDownStyle = If(cct.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)}
                If cct.Items IsNot Nothing Then cb.Items.AddRange(cct.Items)
                Dim cur As String = s.Cells(row, col).Text
                If cct.Editable Then cb.Text = If(firstText, cur) Else cb.SelectedIndex = Array.IndexOf(If(cct.Items, New String() {}), cur)
                editor = cb
            Else
                Dim tb As New TextBox() With {.BorderStyle = BorderStyle.None}
                If TypeOf ct Is TextCellType Then
                    tb.Multiline = DirectCast(ct, TextCellType).Multiline
                    If DirectCast(ct, TextCellType).MaxLength > 0 Then tb.MaxLength = DirectCast(ct, TextCellType).MaxLength
                End If
                Dim v As Object = s.Cells(row, col).Value
                tb.Text = If(firstText, If(v Is Nothing OrElse IsDBNull(v), "", If(TypeOf ct Is NumberCellType OrElse TypeOf ct Is DateTimeCellType, CStr(v), s.Cells(row, col).Text)))
                tb.TextAlign = If(s.GetHAlign(row, col) = CellHorizontalAlignment.Right, HorizontalAlignment.Right, If(s.GetHAlign(row, col) = CellHorizontalAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
                editor = tb
            End If
            editor.Font = Font
            AddHandler editor.KeyDown, AddressOf EditorKeyDown
            AddHandler editor.Leave, Sub(sender, e) EndEdit(True)
            Controls.Add(editor)
            PlaceEditor()
            editor.Focus()
            ' Typing goes on at the end of the text, in a combo cell as in a text cell.
            If TypeOf editor Is TextBox Then
                DirectCast(editor, TextBox).SelectionStart = editor.Text.Length
            ElseIf DirectCast(editor, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then
                DirectCast(editor, ComboBox).Select(editor.Text.Length, 0)
            End If
        End Sub

        Private Sub PlaceEditor()
            If editor Is Nothing OrElse painter Is Nothing Then Return
            Dim rc As Rectangle = painter.CellRect(editRow, editCol)
            If rc.IsEmpty Then
                editor.Visible = False
            Else
                editor.Visible = True
                If TypeOf editor Is ComboBox Then
                    editor.SetBounds(rc.X, rc.Y, rc.Width, rc.Height)
                Else
                    editor.SetBounds(rc.X + 2, rc.Y + Math.Max(1, (rc.Height - editor.Height) \ 2), rc.Width - 4, If(DirectCast(editor, TextBox).Multiline, rc.Height - 2, editor.Height))
                End If
            End If
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Escape
                    e.Handled = True
                    EndEdit(False)
                    Focus()
                Case Keys.Enter
                    If TypeOf editor Is TextBox AndAlso DirectCast(editor, TextBox).Multiline AndAlso e.Shift Then Return
                    e.Handled = True
                    e.SuppressKeyPress = True
                    EndEdit(True)
                    Focus()
                ' Tab only ends the edit and leaves the active cell where it was, while the
                ' library also moves on to the next cell.
                Case Keys.Tab
                    e.Handled = True
                    EndEdit(True)
                    Focus()
            End Select
        End Sub

        ''' <summary>Ends in-place editing; when committing a changed text, stores it and raises Change.</summary>
        Private Sub EndEdit(commit As Boolean)
            If editor Is Nothing Then Return
            Dim ed As Control = editor
            editor = Nothing
            Dim s As SheetView = ActiveSheet
            Dim r As Integer = editRow, c As Integer = editCol
            editRow = -1 : editCol = -1
            Dim newText As String = ed.Text
            Controls.Remove(ed)
            ed.Dispose()
            If commit AndAlso s IsNot Nothing AndAlso r >= 0 AndAlso r < s.RowCount AndAlso c < s.ColumnCount Then
                If newText <> s.Cells(r, c).Text Then
                    s.Cells(r, c).Text = newText
                    OnChange(New ChangeEventArgs(s, r, c))
                End If
            End If
            Invalidate()
        End Sub

    End Class

End Namespace
