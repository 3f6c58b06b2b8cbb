' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' The grid control: sheets, events, designer settings.
Imports System.ComponentModel

Namespace FarPoint.Win.Spread

    Public Class SheetViewCollection
        Implements IEnumerable
        Private ReadOnly owner As FpSpread
        Friend ReadOnly List As New List(Of SheetView)

        Friend Sub New(owner As FpSpread)
            Me.owner = owner
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return List(index)
            End Get
        End Property

        Public Function Add(sheet As SheetView) As Integer
            sheet.Owner = owner
            List.Add(sheet)
            owner.SheetsChanged()
            Return List.Count - 1
        End Function

        Public Sub AddRange(sheets As SheetView())
            For Each s As SheetView In sheets
                s.Owner = owner
                List.Add(s)
            Next
            owner.SheetsChanged()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' view, x and y are taken but not kept, so these args have no View, X or Y, whereas
        ''' Spread's CellClickEventArgs exposes all three.
        ''' </summary>
        Public Sub New(view As Object, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.Row = row : Me.Column = column
            Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
    End Class

    Public Class ChangeEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' view is taken but not kept, so these args have no View, whereas Spread's ChangeEventArgs
        ''' exposes it.
        ''' </summary>
        Public Sub New(view As Object, row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public Class TextTipFetchEventArgs
        Inherits EventArgs
        Public Sub New(row As Integer, column As Integer, columnHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.ColumnHeader = columnHeader
        End Sub
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property ColumnHeader As Boolean
        Public Property ShowTip As Boolean
    End Class

    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)
    Public Delegate Sub ChangeEventHandler(sender As Object, e As ChangeEventArgs)
    Public Delegate Sub TextTipFetchEventHandler(sender As Object, e As TextTipFetchEventArgs)

    Partial Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly sheetsObj As SheetViewCollection
        Private activeIndex As Integer

        Public Event CellClick As CellClickEventHandler
        Public Event CellDoubleClick As CellClickEventHandler
        Public Event Change As ChangeEventHandler
        Public Event TextTipFetch As TextTipFetchEventHandler
        Public Event ActiveSheetChanged As EventHandler

        Public Sub New()
            sheetsObj = New SheetViewCollection(Me)
            InitView()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SheetsChanged()
        End Sub

        ' ---- designer settings (kept) ----
        Public Property Skin As SpreadSkin
        Public Property FocusRenderer As Object
        Public Property HorizontalScrollBar As New ScrollBarInfo()
        Public Property VerticalScrollBar As New ScrollBarInfo()
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property TabStrip As New TabStripInfo()
        Public Property TabStripInsertTab As Boolean
        Public Property TabStripPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Public Property TabStripRatio As Double = 0.6
        Public Property TextTipPolicy As TextTipPolicy = TextTipPolicy.Off
        Public Property TextTipAppearance As TipAppearance
        Public Property EditModeReplace As Boolean
        Public Property AllowDragFill As Boolean
        Public Property AllowDragDrop As Boolean
        Public Property NamedStyles As New NamedStyleCollection()
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle

        ''' <summary>
        ''' This has an empty body here, so nothing scrolls, whereas Spread scrolls the given
        ''' viewport so that this column is its leftmost.
        ''' </summary>
        Public Sub SetViewportLeftColumn(rowViewport As Integer, columnViewport As Integer, column As Integer)
        End Sub

        ''' <summary>
        ''' This has an empty body here, so the active viewport never changes, whereas Spread makes
        ''' the given viewport the active one.
        ''' </summary>
        Public Sub SetActiveViewport(viewport As Integer, rowViewport As Integer, columnViewport As Integer)
        End Sub

        ' ---- sheets ----
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return sheetsObj
            End Get
        End Property

        Public Property ActiveSheetIndex As Integer
            Get
                Return activeIndex
            End Get
            Set(value As Integer)
                If value = activeIndex Then Return
                activeIndex = value
                SheetsChanged()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                If activeIndex < 0 OrElse activeIndex >= sheetsObj.Count Then Return Nothing
                Return sheetsObj(activeIndex)
            End Get
            Set(value As SheetView)
                Dim i As Integer = sheetsObj.List.IndexOf(value)
                If i >= 0 Then ActiveSheetIndex = i
            End Set
        End Property

        Protected Overridable Sub OnCellClick(e As CellClickEventArgs)
            RaiseEvent CellClick(Me, e)
        End Sub

        Protected Overridable Sub OnCellDoubleClick(e As CellClickEventArgs)
            RaiseEvent CellDoubleClick(Me, e)
        End Sub

        Protected Overridable Sub OnChange(e As ChangeEventArgs)
            RaiseEvent Change(Me, e)
        End Sub

        Protected Overridable Sub OnTextTipFetch(e As TextTipFetchEventArgs)
            RaiseEvent TextTipFetch(Me, e)
        End Sub

    End Class

End Namespace
