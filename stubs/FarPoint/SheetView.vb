' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' The sheet data model: cells, rows, columns, headers, selection, sorting. Independent of display.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    Friend Class CellData
        Public Value As Object
        Public Tag As Object
        Public ForeColor As Color = Color.Empty
        Public BackColor As Color = Color.Empty
        Public CellType As ICellType
        Public HAlign As CellHorizontalAlignment?
        Public ColumnSpan As Integer = 1
        Public RowSpan As Integer = 1
        Public Border As FarPoint.Win.ComplexBorder
        Public Function Copy() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function
        Public Function IsEmptyData() As Boolean
            Return Value Is Nothing OrElse IsDBNull(Value) OrElse (TypeOf Value Is String AndAlso CStr(Value) = "")
        End Function
    End Class

    ''' <summary>Where a Cell object reads and writes: the sheet's data area or one of its headers.</summary>
    Friend MustInherit Class CellArea
        Public Sheet As SheetView
        Public MustOverride Function GetData(row As Integer, column As Integer, create As Boolean) As CellData
        Public MustOverride Function DefaultText(row As Integer, column As Integer) As String
        ' The cell kept under key, made (and kept) when create is set.
        Protected Shared Function Lookup(dict As Dictionary(Of Integer, CellData), key As Integer, create As Boolean) As CellData
            Dim d As CellData = Nothing
            If Not dict.TryGetValue(key, d) AndAlso create Then
                d = New CellData()
                dict(key) = d
            End If
            Return d
        End Function
        Public Overridable Function CellTypeAt(row As Integer, column As Integer) As ICellType
            Dim d As CellData = GetData(row, column, False)
            If d IsNot Nothing Then Return d.CellType
            Return Nothing
        End Function
        Public Function GetText(row As Integer, column As Integer) As String
            Dim d As CellData = GetData(row, column, False)
            If d Is Nothing OrElse d.Value Is Nothing Then Return DefaultText(row, column)
            Dim ct As ICellType = CellTypeAt(row, column)
            If ct IsNot Nothing Then Return ct.FormatValue(d.Value)
            If IsDBNull(d.Value) Then Return ""
            Return CStr(d.Value)
        End Function
    End Class

    Friend Class DataArea
        Inherits CellArea
        Public Overrides Function GetData(row As Integer, column As Integer, create As Boolean) As CellData
            If row < 0 OrElse row >= Sheet.RowList.Count OrElse column < 0 Then
                If create Then Return New CellData() ' outside the sheet: the write is dropped
                Return Nothing
            End If
            Return Lookup(Sheet.RowList(row).Data, column, create)
        End Function
        Public Overrides Function DefaultText(row As Integer, column As Integer) As String
            Return ""
        End Function
        Public Overrides Function CellTypeAt(row As Integer, column As Integer) As ICellType
            Return Sheet.GetCellType(row, column)
        End Function
    End Class

    Friend Class ColumnHeaderArea
        Inherits CellArea
        Public Overrides Function GetData(row As Integer, column As Integer, create As Boolean) As CellData
            If column < 0 OrElse column >= Sheet.ColumnList.Count Then
                If create Then Return New CellData() ' outside the sheet: the write is dropped
                Return Nothing
            End If
            Return Lookup(Sheet.ColumnList(column).HeaderData, row, create)
        End Function
        Public Overrides Function DefaultText(row As Integer, column As Integer) As String
            If row = Sheet.ColumnHeader.RowCount - 1 AndAlso column < Sheet.ColumnList.Count Then
                Dim lbl As String = Sheet.ColumnList(column).LabelText
                If lbl IsNot Nothing Then Return lbl
                Return ColumnLetter(column)
            End If
            Return ""
        End Function
        Public Shared Function ColumnLetter(column As Integer) As String
            Dim s As String = ""
            Dim n As Integer = column + 1
            While n > 0
                Dim m As Integer = (n - 1) Mod 26
                s = ChrW(65 + m) & s
                n = (n - 1) \ 26
            End While
            Return s
        End Function
    End Class

    Friend Class RowHeaderArea
        Inherits CellArea
        Public Overrides Function GetData(row As Integer, column As Integer, create As Boolean) As CellData
            If row < 0 OrElse row >= Sheet.RowList.Count Then
                If create Then Return New CellData() ' outside the sheet: the write is dropped
                Return Nothing
            End If
            Return Lookup(Sheet.RowList(row).HeaderData, column, create)
        End Function
        Public Overrides Function DefaultText(row As Integer, column As Integer) As String
            If column = Sheet.RowHeader.ColumnCount - 1 Then
                Return CStr(row + 1)
            End If
            Return ""
        End Function
    End Class

    ''' <summary>One cell or a block of cells; reads from the first, writes to all.</summary>
    Public Class Cell
        Friend ReadOnly Area As CellArea
        Private ReadOnly r1, c1, r2, c2 As Integer

        Friend Sub New(area As CellArea, row As Integer, column As Integer, row2 As Integer, column2 As Integer)
            Me.Area = area
            r1 = Math.Min(row, row2) : c1 = Math.Min(column, column2)
            r2 = Math.Max(row, row2) : c2 = Math.Max(column, column2)
        End Sub

        Private Function First() As CellData
            Return Area.GetData(r1, c1, False)
        End Function

        Private Sub SetAll(action As Action(Of CellData))
            For r As Integer = r1 To r2
                For c As Integer = c1 To c2
                    action(Area.GetData(r, c, True))
                Next
            Next
            Area.Sheet.NotifyChanged()
        End Sub

        Public Property Value As Object
            Get
                Dim d = First()
                ' A header cell without a value of its own shows (and gives) its default text.
                If d Is Nothing OrElse (d.Value Is Nothing AndAlso Not TypeOf Area Is DataArea) Then
                    If TypeOf Area Is DataArea Then Return Nothing
                    Dim t As String = Area.DefaultText(r1, c1)
                    Return If(t = "", Nothing, t)
                End If
                Return d.Value
            End Get
            Set(value As Object)
                SetAll(Sub(d) d.Value = value)
            End Set
        End Property

        Public Property Text As String
            Get
                Return Area.GetText(r1, c1)
            End Get
            Set(value As String)
                Dim ct As ICellType = Area.CellTypeAt(r1, c1)
                Dim v As Object = value
                If TypeOf ct Is CheckBoxCellType Then
                    v = CheckBoxCellType.IsChecked(value)
                ElseIf TypeOf ct Is NumberCellType Then
                    Dim s As String = If(value, "").Replace(",", "")
                    If s = "" Then
                        v = Nothing
                    ElseIf IsNumeric(s) Then
                        v = CDec(s)
                    End If
                End If
                SetAll(Sub(d) d.Value = v)
            End Set
        End Property

        Public Property Tag As Object
            Get
                Dim d = First()
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(value As Object)
                SetAll(Sub(d) d.Tag = value)
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Dim d = First()
                Return If(d Is Nothing, Color.Empty, d.ForeColor)
            End Get
            Set(value As Color)
                SetAll(Sub(d) d.ForeColor = value)
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Dim d = First()
                Return If(d Is Nothing, Color.Empty, d.BackColor)
            End Get
            Set(value As Color)
                SetAll(Sub(d) d.BackColor = value)
            End Set
        End Property

        Public Property CellType As ICellType
            Get
                Return Area.CellTypeAt(r1, c1)
            End Get
            Set(value As ICellType)
                SetAll(Sub(d) d.CellType = value)
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim d = First()
                If d IsNot Nothing AndAlso d.HAlign.HasValue Then Return d.HAlign.Value
                Return CellHorizontalAlignment.General
            End Get
            Set(value As CellHorizontalAlignment)
                SetAll(Sub(d) d.HAlign = value)
            End Set
        End Property

        Public Property ColumnSpan As Integer
            Get
                Dim d = First()
                Return If(d Is Nothing, 1, d.ColumnSpan)
            End Get
            Set(value As Integer)
                Area.GetData(r1, c1, True).ColumnSpan = Math.Max(1, value)
                Area.Sheet.NotifyChanged()
            End Set
        End Property

        Public Property RowSpan As Integer
            Get
                Dim d = First()
                Return If(d Is Nothing, 1, d.RowSpan)
            End Get
            Set(value As Integer)
                Area.GetData(r1, c1, True).RowSpan = Math.Max(1, value)
                Area.Sheet.NotifyChanged()
            End Set
        End Property

        Public Property Border As FarPoint.Win.ComplexBorder
            Get
                Dim d = First()
                Return If(d Is Nothing, Nothing, d.Border)
            End Get
            Set(value As FarPoint.Win.ComplexBorder)
                SetAll(Sub(d) d.Border = value)
            End Set
        End Property

        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Class Cells
        Friend ReadOnly Area As CellArea
        Friend Sub New(area As CellArea)
            Me.Area = area
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(Area, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(Area, row, column, row2, column2)
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
    End Class

    Public Class Column
        Friend Owner As Columns
        Friend HeaderData As New Dictionary(Of Integer, CellData)
        Friend LabelText As String
        Friend MergeValue As MergePolicy = MergePolicy.None

        Public Property Label As String
            Get
                If Owner IsNot Nothing AndAlso Owner.Sheet IsNot Nothing AndAlso Owner.IsSheetColumns Then
                    Return Owner.Sheet.ColumnHeader.Cells(Owner.Sheet.ColumnHeader.RowCount - 1, Index).Text
                End If
                Return LabelText
            End Get
            Set(value As String)
                LabelText = value
                If Owner IsNot Nothing AndAlso Owner.Sheet IsNot Nothing AndAlso Owner.IsSheetColumns Then
                    Dim d As CellData = Nothing
                    ' As in Spread, the label is the value of the column's last header cell.
                    If HeaderData.TryGetValue(Owner.Sheet.ColumnHeader.RowCount - 1, d) Then d.Value = value
                    Owner.Sheet.NotifyChanged()
                End If
            End Set
        End Property
        Public Property Tag As Object
        Public Property Width As Single = 60
        Public Property Visible As Boolean = True
        Public Property CellType As ICellType
        Public Property Locked As Boolean?
        Public Property BackColor As Color = Color.Empty
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property Border As FarPoint.Win.ComplexBorder
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property Resizable As Boolean = True
        Public Property SortIndicator As SortIndicator

        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.List.IndexOf(Me)
            End Get
        End Property

        Friend Function Copy() As Column
            Dim c As Column = DirectCast(MemberwiseClone(), Column)
            c.Owner = Nothing
            c.HeaderData = New Dictionary(Of Integer, CellData)
            For Each kv In HeaderData
                c.HeaderData(kv.Key) = kv.Value.Copy()
            Next
            Return c
        End Function
    End Class

    Public Class Row
        Friend Owner As Rows
        Friend Data As New Dictionary(Of Integer, CellData)
        Friend HeaderData As New Dictionary(Of Integer, CellData)
        Friend IndexValue As Integer

        Public Property Height As Single = 20
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property Visible As Boolean = True
        Public Property Tag As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles

        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                If IndexValue < Owner.List.Count AndAlso Owner.List(IndexValue) Is Me Then Return IndexValue
                IndexValue = Owner.List.IndexOf(Me)
                Return IndexValue
            End Get
        End Property

        Friend Function Copy() As Row
            Dim r As Row = DirectCast(MemberwiseClone(), Row)
            r.Owner = Nothing
            r.Data = New Dictionary(Of Integer, CellData)
            For Each kv In Data
                r.Data(kv.Key) = kv.Value.Copy()
            Next
            r.HeaderData = New Dictionary(Of Integer, CellData)
            For Each kv In HeaderData
                r.HeaderData(kv.Key) = kv.Value.Copy()
            Next
            Return r
        End Function
    End Class

    Public Class Columns
        Implements IEnumerable
        Friend ReadOnly Sheet As SheetView
        Friend List As New List(Of Column)
        Friend ReadOnly IsSheetColumns As Boolean
        Private ReadOnly defaultColumn As New Column()

        Friend Sub New(sheet As SheetView, isSheetColumns As Boolean)
            Me.Sheet = sheet
            Me.IsSheetColumns = isSheetColumns
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Friend Sub Resize(n As Integer)
            While List.Count < n
                List.Add(New Column() With {.Owner = Me, .Width = defaultColumn.Width})
            End While
            If List.Count > n Then List.RemoveRange(n, List.Count - n)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property

        ''' <summary>The column whose Tag is this text (Nothing when none).</summary>
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                For Each c As Column In List
                    If c.Tag IsNot Nothing AndAlso String.Equals(CStr(c.Tag), tag) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Function [Get](index As Integer) As Column
            Return List(index)
        End Function

        Public ReadOnly Property [Default] As Column
            Get
                Return defaultColumn
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Rows
        Implements IEnumerable
        Friend List As New List(Of Row)
        Private ReadOnly defaultRow As New Row()

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Friend Function NewRow() As Row
            Return New Row() With {.Owner = Me, .Height = defaultRow.Height}
        End Function

        Friend Sub Resize(n As Integer)
            While List.Count < n
                Dim r As Row = NewRow()
                r.IndexValue = List.Count
                List.Add(r)
            End While
            If List.Count > n Then List.RemoveRange(n, List.Count - n)
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property

        ''' <summary>The row whose Tag is this text (Nothing when none).</summary>
        Default Public ReadOnly Property Item(tag As String) As Row
            Get
                For Each r As Row In List
                    If r.Tag IsNot Nothing AndAlso (TypeOf r.Tag Is String OrElse r.Tag.GetType().IsPrimitive) AndAlso String.Equals(CStr(r.Tag), tag) Then Return r
                Next
                Return Nothing
            End Get
        End Property

        Public Function [Get](index As Integer) As Row
            Return List(index)
        End Function

        Public ReadOnly Property [Default] As Row
            Get
                Return defaultRow
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    ''' <summary>ColumnHeader, RowHeader, ColumnFooter and FilterBar of a sheet.</summary>
    Public Class SheetHeader
        Private ReadOnly sheet As SheetView
        Private ReadOnly kind As Integer ' 0 column header, 1 row header, 2 other
        Private ReadOnly ownRows As Rows
        Private ReadOnly ownColumns As Columns
        Private ReadOnly cellsObj As Cells

        Friend Sub New(sheet As SheetView, kind As Integer)
            Me.sheet = sheet
            Me.kind = kind
            ownRows = New Rows()
            ownColumns = New Columns(sheet, False)
            Select Case kind
                Case 0
                    ownRows.Resize(1)
                    cellsObj = New Cells(New ColumnHeaderArea() With {.Sheet = sheet})
                Case 1
                    ownColumns.Resize(1)
                    ownColumns(0).Width = 40
                    cellsObj = New Cells(New RowHeaderArea() With {.Sheet = sheet})
                Case Else
                    cellsObj = New Cells(New DataArea() With {.Sheet = sheet})
            End Select
        End Sub

        Public Property DefaultStyle As New StyleInfo()

        Public ReadOnly Property Cells As Cells
            Get
                Return cellsObj
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                If kind = 1 Then Return sheet.RowCount
                Return ownRows.Count
            End Get
            Set(value As Integer)
                If kind = 1 Then sheet.RowCount = value Else ownRows.Resize(value)
                sheet.NotifyChanged()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                If kind = 0 Then Return sheet.ColumnCount
                Return ownColumns.Count
            End Get
            Set(value As Integer)
                If kind = 0 Then sheet.ColumnCount = value Else ownColumns.Resize(value)
                sheet.NotifyChanged()
            End Set
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                If kind = 1 Then Return sheet.Rows
                Return ownRows
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                If kind = 0 Then Return sheet.Columns
                Return ownColumns
            End Get
        End Property

        Friend Function CopyTo(target As SheetHeader) As SheetHeader
            target.DefaultStyle = DefaultStyle
            target.ownRows.List.Clear()
            For Each r As Row In ownRows.List
                Dim n As Row = r.Copy()
                n.Owner = target.ownRows
                target.ownRows.List.Add(n)
            Next
            target.ownColumns.List.Clear()
            For Each c As Column In ownColumns.List
                Dim n As Column = c.Copy()
                n.Owner = target.ownColumns
                target.ownColumns.List.Add(n)
            Next
            Return target
        End Function
    End Class

    Public Class SheetView
        Implements ISupportInitialize

        Friend Owner As FpSpread
        Private ReadOnly rowsObj As Rows
        Private ReadOnly columnsObj As Columns
        Private cellsObj As Cells
        Private columnHeaderObj As SheetHeader
        Private rowHeaderObj As SheetHeader
        Private ReadOnly selections As New List(Of CellRange)
        Private actRow As Integer
        Private actCol As Integer
        Friend ReadOnly ColumnFooterObj As SheetHeader
        Friend ReadOnly FilterBarObj As SheetHeader

        Public Sub New()
            rowsObj = New Rows()
            columnsObj = New Columns(Me, True)
            cellsObj = New Cells(New DataArea() With {.Sheet = Me})
            columnHeaderObj = New SheetHeader(Me, 0)
            rowHeaderObj = New SheetHeader(Me, 1)
            rowsObj.Resize(3)
            columnsObj.Resize(3)
            ' The column footer and filter bar are built on a separate, empty sheet, so their
            ' rows, columns and cells never follow this sheet's columns. In Spread the column
            ' footer spans the sheet's own columns.
            Dim blank As New SheetView(True)
            ColumnFooterObj = New SheetHeader(blank, 2)
            FilterBarObj = New SheetHeader(blank, 2)
        End Sub

        Private Sub New(blank As Boolean)
            rowsObj = New Rows()
            columnsObj = New Columns(Me, True)
        End Sub

        Friend ReadOnly Property RowList As List(Of Row)
            Get
                Return rowsObj.List
            End Get
        End Property

        Friend ReadOnly Property ColumnList As List(Of Column)
            Get
                Return columnsObj.List
            End Get
        End Property

        Friend Sub NotifyChanged()
            If Owner IsNot Nothing Then Owner.SheetChanged(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            NotifyChanged()
        End Sub

        ' ---- settings kept for the designers ----
        Public Property SheetName As String = "Sheet1"
        Public Property DefaultStyle As New StyleInfo()
        Public Property SheetCornerStyle As New StyleInfo()
        Public Property ColumnFooterSheetCornerStyle As New StyleInfo()
        Public Property FilterBarHeaderStyle As New StyleInfo()
        Public Property ReferenceStyle As ReferenceStyle
        Public Property OperationMode As OperationMode = OperationMode.Normal
        Public Property SelectionUnit As SelectionUnit
        Public Property SelectionPolicy As SelectionPolicy
        Public Property HorizontalGridLine As New GridLine()
        Public Property VerticalGridLine As New GridLine()
        Public Property FrozenColumnCount As Integer
        Public Property DataAutoSizeColumns As Boolean
        Public Property PrintInfo As New PrintInfo()
        Public Property ActiveSkin As SpreadSkin

        Public ReadOnly Property ColumnFooter As SheetHeader
            Get
                Return ColumnFooterObj
            End Get
        End Property

        Public ReadOnly Property FilterBar As SheetHeader
            Get
                Return FilterBarObj
            End Get
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Return cellsObj
            End Get
        End Property

        Public ReadOnly Property Rows As Rows
            Get
                Return rowsObj
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return columnsObj
            End Get
        End Property

        Public ReadOnly Property ColumnHeader As SheetHeader
            Get
                Return columnHeaderObj
            End Get
        End Property

        Public ReadOnly Property RowHeader As SheetHeader
            Get
                Return rowHeaderObj
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return rowsObj.Count
            End Get
            Set(value As Integer)
                rowsObj.Resize(Math.Max(0, value))
                ClampActive()
                NotifyChanged()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return columnsObj.Count
            End Get
            Set(value As Integer)
                Dim n As Integer = Math.Max(0, value)
                columnsObj.Resize(n)
                For Each r As Row In rowsObj.List
                    If r.Data.Count > 0 Then
                        For Each k As Integer In r.Data.Keys.ToList()
                            If k >= n Then r.Data.Remove(k)
                        Next
                    End If
                Next
                ClampActive()
                NotifyChanged()
            End Set
        End Property

        Private Sub ClampActive()
            If actRow >= RowCount Then actRow = Math.Max(0, RowCount - 1)
            If actCol >= ColumnCount Then actCol = Math.Max(0, ColumnCount - 1)
        End Sub

        ''' <summary>Back to a blank 3 x 3 sheet.</summary>
        Public Sub Reset()
            rowsObj.List.Clear()
            columnsObj.List.Clear()
            rowsObj.Resize(3)
            columnsObj.Resize(3)
            columnHeaderObj = New SheetHeader(Me, 0)
            rowHeaderObj = New SheetHeader(Me, 1)
            selections.Clear()
            actRow = 0 : actCol = 0
            NotifyChanged()
        End Sub

        ' ---- cell look-ups used by display and printing ----
        Friend Function GetCellType(row As Integer, column As Integer) As ICellType
            If row >= 0 AndAlso row < RowCount Then
                Dim d As CellData = Nothing
                If rowsObj.List(row).Data.TryGetValue(column, d) AndAlso d.CellType IsNot Nothing Then Return d.CellType
            End If
            If column >= 0 AndAlso column < ColumnCount AndAlso columnsObj.List(column).CellType IsNot Nothing Then Return columnsObj.List(column).CellType
            Return DefaultStyle.CellType
        End Function

        ''' <summary>
        ''' The row argument is ignored, and only the column's lock or the default style's lock is
        ''' read. In Spread, a Locked setting on the cell or the row also decides whether the cell
        ''' is locked.
        ''' </summary>
        Friend Function IsLocked(row As Integer, column As Integer) As Boolean
            If column >= 0 AndAlso column < ColumnCount AndAlso columnsObj.List(column).Locked.HasValue Then Return columnsObj.List(column).Locked.Value
            Return DefaultStyle.Locked
        End Function

        Friend Function GetHAlign(row As Integer, column As Integer) As CellHorizontalAlignment
            Dim d As CellData = cellsObj.Area.GetData(row, column, False)
            If d IsNot Nothing AndAlso d.HAlign.HasValue AndAlso d.HAlign.Value <> CellHorizontalAlignment.General Then Return d.HAlign.Value
            If column < ColumnCount AndAlso columnsObj.List(column).HorizontalAlignment <> CellHorizontalAlignment.General Then Return columnsObj.List(column).HorizontalAlignment
            If DefaultStyle.HorizontalAlignment <> CellHorizontalAlignment.General Then Return DefaultStyle.HorizontalAlignment
            If d IsNot Nothing AndAlso d.Value IsNot Nothing AndAlso Not TypeOf d.Value Is String AndAlso IsNumeric(d.Value) Then Return CellHorizontalAlignment.Right
            If TypeOf GetCellType(row, column) Is NumberCellType Then Return CellHorizontalAlignment.Right
            Return CellHorizontalAlignment.Left
        End Function

        Friend Function GetBackColor(row As Integer, column As Integer) As Color
            Dim d As CellData = cellsObj.Area.GetData(row, column, False)
            If d IsNot Nothing AndAlso Not d.BackColor.IsEmpty Then Return d.BackColor
            If Not rowsObj.List(row).BackColor.IsEmpty Then Return rowsObj.List(row).BackColor
            If Not columnsObj.List(column).BackColor.IsEmpty Then Return columnsObj.List(column).BackColor
            If Not DefaultStyle.BackColor.IsEmpty Then Return DefaultStyle.BackColor
            Return Color.White
        End Function

        Friend Function GetForeColor(row As Integer, column As Integer) As Color
            Dim d As CellData = cellsObj.Area.GetData(row, column, False)
            If d IsNot Nothing AndAlso Not d.ForeColor.IsEmpty Then Return d.ForeColor
            If Not rowsObj.List(row).ForeColor.IsEmpty Then Return rowsObj.List(row).ForeColor
            If Not DefaultStyle.ForeColor.IsEmpty Then Return DefaultStyle.ForeColor
            Return Color.Black
        End Function

        ' ---- rows and ranges ----
        Public Sub AddRows(row As Integer, count As Integer)
            Dim at As Integer = Math.Max(0, Math.Min(row, RowCount))
            For i As Integer = 0 To count - 1
                rowsObj.List.Insert(at, rowsObj.NewRow())
            Next
            NotifyChanged()
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            If row < 0 OrElse row >= RowCount Then Return
            rowsObj.List.RemoveRange(row, Math.Min(count, RowCount - row))
            ClampActive()
            NotifyChanged()
        End Sub

        ''' <summary>Clears values (dataOnly) or whole cells of a block.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For r As Integer = Math.Max(0, row) To Math.Min(Me.RowCount, row + rowCount) - 1
                Dim dict = rowsObj.List(r).Data
                For c As Integer = Math.Max(0, column) To column + columnCount - 1
                    Dim d As CellData = Nothing
                    If dict.TryGetValue(c, d) Then
                        If dataOnly Then d.Value = Nothing Else dict.Remove(c)
                    End If
                Next
            Next
            NotifyChanged()
        End Sub

        Public Function GetLastNonEmptyRow(flags As NonEmptyItemFlag) As Integer
            For r As Integer = RowCount - 1 To 0 Step -1
                For Each d As CellData In rowsObj.List(r).Data.Values
                    If HasItem(d, flags) Then Return r
                Next
            Next
            Return -1
        End Function

        Public Function GetLastNonEmptyColumn(flags As NonEmptyItemFlag) As Integer
            Dim last As Integer = -1
            For Each r As Row In rowsObj.List
                For Each kv In r.Data
                    If kv.Key > last AndAlso kv.Key < ColumnCount AndAlso HasItem(kv.Value, flags) Then last = kv.Key
                Next
            Next
            Return last
        End Function

        ''' <summary>
        ''' Only the Data flag is tested here, so any other NonEmptyItemFlag value passed alone
        ''' makes every cell count as empty. In Spread, flags such as Style or Tag also make a cell
        ''' count as non-empty.
        ''' </summary>
        Private Shared Function HasItem(d As CellData, flags As NonEmptyItemFlag) As Boolean
            If (flags And NonEmptyItemFlag.Data) <> 0 AndAlso Not d.IsEmptyData() Then Return True
            Return False
        End Function

        ''' <summary>Height the row needs to show its text (line count of the tallest cell).</summary>
        Public Function GetPreferredRowHeight(row As Integer) As Single
            Dim lines As Integer = 1
            If row >= 0 AndAlso row < RowCount Then
                For Each kv In rowsObj.List(row).Data
                    If kv.Key < ColumnCount AndAlso columnsObj.List(kv.Key).Visible Then
                        Dim t As String = cellsObj.Area.GetText(row, kv.Key)
                        Dim n As Integer = t.Replace(vbCrLf, vbLf).Split(ControlChars.Lf).Length
                        Dim w As Single = columnsObj.List(kv.Key).Width
                        Dim wrapped As Integer = CInt(Math.Ceiling(TextRenderer.MeasureText(t, Control.DefaultFont).Width / Math.Max(1.0F, w - 4)))
                        If TypeOf GetCellType(row, kv.Key) Is TextCellType AndAlso (DirectCast(GetCellType(row, kv.Key), TextCellType).Multiline OrElse DirectCast(GetCellType(row, kv.Key), TextCellType).WordWrap) Then n = Math.Max(n, wrapped)
                        lines = Math.Max(lines, n)
                    End If
                Next
            End If
            Return Math.Max(rowsObj.Default.Height, lines * (Control.DefaultFont.Height + 2) + 4)
        End Function

        ''' <summary>Sorts the rows (values, tags, looks) by one column.</summary>
        Public Function SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean) As Boolean
            If column < 0 OrElse column >= ColumnCount Then Return False
            Dim keyed = rowsObj.List.Select(Function(r, i) New KeyValuePair(Of Integer, Row)(i, r)).ToList()
            keyed.Sort(Function(a, b)
                           Dim x As Integer = CompareValues(CellValue(a.Value, column), CellValue(b.Value, column))
                           If Not ascending Then x = -x
                           If x = 0 Then x = a.Key.CompareTo(b.Key)
                           Return x
                       End Function)
            rowsObj.List.Clear()
            rowsObj.List.AddRange(keyed.Select(Function(k) k.Value))
            ' The showIndicator argument is ignored, and every column's indicator is cleared,
            ' including the sorted column's. In Spread, the sorted column shows an ascending or
            ' descending indicator when showIndicator is set.
            For Each c As Column In columnsObj.List
                c.SortIndicator = SortIndicator.None
            Next
            NotifyChanged()
            Return True
        End Function

        Private Shared Function CellValue(r As Row, column As Integer) As Object
            Dim d As CellData = Nothing
            If r.Data.TryGetValue(column, d) Then Return d.Value
            Return Nothing
        End Function

        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim ea As Boolean = a Is Nothing OrElse IsDBNull(a) OrElse (TypeOf a Is String AndAlso CStr(a) = "")
            Dim eb As Boolean = b Is Nothing OrElse IsDBNull(b) OrElse (TypeOf b Is String AndAlso CStr(b) = "")
            If ea AndAlso eb Then Return 0
            If ea Then Return 1
            If eb Then Return -1
            If TypeOf a Is Date AndAlso TypeOf b Is Date Then Return CDate(a).CompareTo(CDate(b))
            If Not TypeOf a Is String AndAlso Not TypeOf b Is String AndAlso IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a).CompareTo(CDec(b))
            If TypeOf a Is Boolean OrElse TypeOf b Is Boolean Then Return CheckBoxCellType.IsChecked(a).CompareTo(CheckBoxCellType.IsChecked(b))
            Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCulture)
        End Function

        ' ---- merging ----
        Public Sub SetColumnMerge(column As Integer, policy As MergePolicy)
            If column >= 0 AndAlso column < ColumnCount Then columnsObj.List(column).MergeValue = policy
            NotifyChanged()
        End Sub

        ' ---- active cell and selection ----
        Public Property ActiveRowIndex As Integer
            Get
                Return actRow
            End Get
            Set(value As Integer)
                actRow = value
                NotifyChanged()
            End Set
        End Property

        Public Property ActiveColumnIndex As Integer
            Get
                Return actCol
            End Get
            Set(value As Integer)
                actCol = value
                NotifyChanged()
            End Set
        End Property

        Public Sub SetActiveCell(row As Integer, column As Integer)
            actRow = row
            actCol = column
            NotifyChanged()
        End Sub

        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            If clearSelection Then selections.Clear()
            SetActiveCell(row, column)
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            selections.Add(New CellRange(row, column, rowCount, columnCount))
            NotifyChanged()
        End Sub

        Friend Sub SelectOnly(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            selections.Clear()
            selections.Add(New CellRange(row, column, rowCount, columnCount))
        End Sub

        Friend ReadOnly Property SelectionList As List(Of CellRange)
            Get
                Return selections
            End Get
        End Property

        Public ReadOnly Property SelectionCount As Integer
            Get
                Return selections.Count
            End Get
        End Property

        Public Function GetSelection(index As Integer) As CellRange
            If index < 0 OrElse index >= selections.Count Then Return Nothing
            Return selections(index)
        End Function

        ''' <summary>Whether the cell lies in a selected block (row -1 / column -1 blocks mean whole columns / rows).</summary>
        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            For Each s As CellRange In selections
                Dim inRow As Boolean = s.Row = -1 OrElse (row >= s.Row AndAlso row < s.Row + s.RowCount)
                Dim inCol As Boolean = s.Column = -1 OrElse (column >= s.Column AndAlso column < s.Column + s.ColumnCount)
                If inRow AndAlso inCol Then Return True
            Next
            Return False
        End Function

        ' ---- copy ----
        Public Function Clone() As SheetView
            Dim s As New SheetView()
            s.SheetName = SheetName
            s.DefaultStyle = DefaultStyle
            s.OperationMode = OperationMode
            s.FrozenColumnCount = FrozenColumnCount
            s.PrintInfo = PrintInfo
            s.SelectionUnit = SelectionUnit
            s.SelectionPolicy = SelectionPolicy
            s.rowsObj.List.Clear()
            For Each r As Row In rowsObj.List
                Dim n As Row = r.Copy()
                n.Owner = s.rowsObj
                s.rowsObj.List.Add(n)
            Next
            s.columnsObj.List.Clear()
            For Each c As Column In columnsObj.List
                Dim n As Column = c.Copy()
                n.Owner = s.columnsObj
                s.columnsObj.List.Add(n)
            Next
            columnHeaderObj.CopyTo(s.columnHeaderObj)
            rowHeaderObj.CopyTo(s.rowHeaderObj)
            s.actRow = actRow
            s.actCol = actCol
            Return s
        End Function

    End Class

End Namespace
