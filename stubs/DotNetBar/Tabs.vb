' Stand-in for DevComponents DotNetBar (which can't be had here), written from the callers in src.
' TabControl and SuperTabControl: a strip of tab buttons on top; the chosen tab's panel is shown.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A tab: its text goes on the strip, AttachedControl is the panel it shows.</summary>
    Public MustInherit Class TabItemBase
        Inherits BaseItem
        Private _attached As Control

        Public Property AttachedControl As Control
            Get
                Return _attached
            End Get
            Set(value As Control)
                _attached = value
                OnChanged()
            End Set
        End Property
    End Class

    Public Class TabItem
        Inherits TabItemBase

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
    End Class

    Public Class SuperTabItem
        Inherits TabItemBase
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class

    Public Class SuperTabControlPanel
        Inherits PanelEx
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>
    ''' These args carry nothing here, whereas DotNetBar's give the old and the new tab (OldTab,
    ''' NewTab).
    ''' </summary>
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>What TabControl and SuperTabControl share: the strip, Tabs and SelectedTabIndex.</summary>
    Public MustInherit Class TabStripControlBase
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private _selected As Integer
        Private initializing As Boolean

        Public ReadOnly Property Tabs As New SubItemsCollection
        Public Property SelectedTabFont As Font

        Public Sub New()
            Controls.Add(strip)
            AddHandler Tabs.Changed, AddressOf TabsChanged
        End Sub

        Public Property SelectedTabIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                Dim old As Integer = _selected
                _selected = value
                ShowSelected()
                If old <> value AndAlso Not initializing Then OnSelectedTabChanged()
            End Set
        End Property

        Protected MustOverride Sub OnSelectedTabChanged()

        Protected Function TabAt(index As Integer) As BaseItem
            If index < 0 OrElse index >= Tabs.Count Then Return Nothing
            Return Tabs(index)
        End Function

        Private Sub TabsChanged(sender As Object, e As EventArgs)
            For Each t As BaseItem In Tabs
                RemoveHandler t.Changed, AddressOf TabsChanged
                AddHandler t.Changed, AddressOf TabsChanged
            Next
            ShowSelected()
        End Sub

        ''' <summary>Rebuilds the strip and shows only the selected tab's panel.</summary>
        Private Sub ShowSelected()
            strip.Items.Clear()
            For i As Integer = 0 To Tabs.Count - 1
                Dim t As TabItemBase = TryCast(Tabs(i), TabItemBase)
                If t Is Nothing Then Continue For
                Dim index As Integer = i
                Dim b As New ToolStripButton(t.Text) With {.Checked = (i = _selected), .Available = t.Visible}
                If i = _selected AndAlso SelectedTabFont IsNot Nothing Then b.Font = SelectedTabFont
                AddHandler b.Click, Sub() SelectedTabIndex = index
                strip.Items.Add(b)
                If t.AttachedControl IsNot Nothing Then t.AttachedControl.Visible = (i = _selected)
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            strip.SendToBack() ' docked first, so the Fill panels take the rest
            ShowSelected()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            ShowSelected()
        End Sub
    End Class

    Public Class TabControl
        Inherits TabStripControlBase

        Public Event SelectedTabChanged(sender As Object, e As TabStripTabChangedEventArgs)
        ''' <summary>
        ''' This is ignored here, so tabs can't be dragged into a new order, whereas DotNetBar lets
        ''' the user reorder tabs by dragging when this is True.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        ''' <summary>
        ''' This is ignored here, so each strip button is sized to its text, whereas DotNetBar gives
        ''' tabs this size when it is set.
        ''' </summary>
        Public Property FixedTabSize As Size
        Public Property Style As eTabStripStyle
        Public Property TabLayoutType As eTabLayoutType

        Public ReadOnly Property SelectedTab As TabItem
            Get
                Return TryCast(TabAt(SelectedTabIndex), TabItem)
            End Get
        End Property

        Protected Overrides Sub OnSelectedTabChanged()
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs())
        End Sub
    End Class

    ''' <summary>The SuperTabControl's box of close/menu buttons (look-only).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    Public Class SuperTabControl
        Inherits TabStripControlBase

        Public Event SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs)
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        ''' <summary>
        ''' This is ignored here, so tabs keep their order, whereas DotNetBar lets the user drag
        ''' tabs into a new order when this is True.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabFont As Font

        Protected Overrides Sub OnSelectedTabChanged()
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs())
        End Sub
    End Class

End Namespace
