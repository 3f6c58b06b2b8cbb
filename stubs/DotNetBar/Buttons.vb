' Stand-in for DevComponents DotNetBar (which can't be had here), written from the callers in src.
' Items (ButtonItem, tab items) and ButtonX, which drops its SubItems as a menu.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A list of items; tells its owner when it changes.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)

        Friend Event Changed As EventHandler

        Public Sub AddRange(items() As BaseItem)
            For Each it As BaseItem In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Menu entries for the visible items; a click raises the item's own Click.</summary>
        Friend Function ToMenuItems() As ToolStripItem()
            Dim list As New List(Of ToolStripItem)
            For Each it As BaseItem In Me
                If Not it.Visible Then Continue For
                Dim mi As New ToolStripMenuItem(it.Text) With {.Name = it.Name}
                If it.SubItems.Count > 0 Then
                    mi.DropDownItems.AddRange(it.SubItems.ToMenuItems())
                Else
                    Dim target As BaseItem = it
                    AddHandler mi.Click, Sub() target.PerformClick()
                End If
                list.Add(mi)
            Next
            Return list.ToArray()
        End Function
    End Class

    ''' <summary>Base of the non-control items: menu entries, tabs, the tab control box.</summary>
    Public Class BaseItem
        Inherits Component

        Public Event Click As EventHandler
        Friend Event Changed As EventHandler
        Private _text As String = ""
        Private _visible As Boolean = True

        Public Property Name As String = ""
        Public Property GlobalItem As Boolean
        Public ReadOnly Property SubItems As New SubItemsCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                OnChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                OnChanged()
            End Set
        End Property

        ''' <summary>Raises Click with this item as sender.</summary>
        Public Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        ''' <summary>
        ''' ColorTable is only stored here, while DotNetBar uses it to colour the item.
        ''' </summary>
        Public Property ColorTable As eButtonColor
    End Class

    ''' <summary>A Button; with SubItems it shows them as a menu, on any click (AutoExpandOnClick)
    ''' or from the arrow area at its right edge (split button).</summary>
    Public Class ButtonX
        Inherits Button

        Private Const ArrowWidth As Integer = 16
        Private ReadOnly menu As New ContextMenuStrip
        Private mouseX As Integer = -1

        Public ReadOnly Property SubItems As New SubItemsCollection
        Public Property AutoExpandOnClick As Boolean
        ''' <summary>
        ''' ColorTable, Style and the Symbol properties are only stored and never painted in this
        ''' stub, unlike DotNetBar, whose ButtonX colours itself from ColorTable and Style and draws
        ''' the chosen symbol.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolSize As Single

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Protected Overrides Sub OnMouseDown(mevent As MouseEventArgs)
            mouseX = mevent.X
            MyBase.OnMouseDown(mevent)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim x As Integer = mouseX
            mouseX = -1
            If SubItems.Count > 0 AndAlso (AutoExpandOnClick OrElse x >= Width - ArrowWidth) Then
                For Each old As ToolStripItem In menu.Items.Cast(Of ToolStripItem).ToArray()
                    old.Dispose()
                Next
                menu.Items.AddRange(SubItems.ToMenuItems())
                menu.Show(Me, New Point(0, Height))
            Else
                MyBase.OnClick(e)
            End If
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If SubItems.Count = 0 Then Return
            Dim cx As Integer = Width - ArrowWidth \ 2 - 2, cy As Integer = Height \ 2
            Dim g As Graphics = pevent.Graphics
            If Not AutoExpandOnClick Then
                Using p As New Pen(SystemColors.ControlDark)
                    g.DrawLine(p, Width - ArrowWidth - 2, 4, Width - ArrowWidth - 2, Height - 5)
                End Using
            End If
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                g.FillPolygon(b, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
            End Using
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then menu.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
