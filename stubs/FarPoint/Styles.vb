' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' Borders, enums and the designer-only look settings (kept, mostly without effect).
Imports System.ComponentModel

Namespace FarPoint.Win

    Public Enum ComplexBorderSideStyle
        None = 0
        DoubleLine = 4
        Dotted = 5
        DoubleSolid = 6
    End Enum

    Public Enum VisualStyles
        Auto
    End Enum

    Public Class ComplexBorderSide
        Public Property Style As ComplexBorderSideStyle
        Public Property Color As Color = Color.Black
        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub
        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub
    End Class

    Public Class ComplexBorder
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
        ''' <summary>
        ''' The inside side and both diagonal flags are dropped here and only the four outer sides
        ''' are kept, while the library's ComplexBorder keeps the inside border and the diagonal
        ''' settings too.
        ''' </summary>
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, inside As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
        End Sub
    End Class

End Namespace

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General
        Left
        Center
        Right
    End Enum

    Public Enum CellVerticalAlignment
        General
        Top
        Center
        Bottom
        Distributed
        Justify
        [Default]
    End Enum

    Public Enum OperationMode
        Normal
        [ReadOnly]
        RowMode
        SingleSelect
        MultiSelect
        ExtendedSelect
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Enum TabStripPolicy
        AsNeeded
        Always
    End Enum

    Public Enum TabStripButtonPolicy
        AsNeeded
    End Enum

    Public Enum TextTipPolicy
        Off
        Fixed
        Floating
    End Enum

    Public Enum GridLineType
        None
        Flat
    End Enum

    Public Enum NonEmptyItemFlag
        Data = 1
    End Enum

    Public Enum VerticalPosition
        Nearest
        Top
        Center
    End Enum

    Public Enum HorizontalPosition
        Nearest
        Left
    End Enum

    Public Enum PrintHeader
        [Default]
        Show
        Hide
    End Enum

    Public Enum PrintOrientation
        Auto
        Portrait
        Landscape
    End Enum

    Public Enum PrintType
        All
    End Enum

    Public Enum Centering
        None
        Horizontal
    End Enum

    Public Enum ResetOption
        None
        All
    End Enum

    Public Class GridLine
        Public Property Type As GridLineType = GridLineType.Flat
        Public Sub New()
        End Sub
        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
        ''' <summary>
        ''' The three colors are ignored in this stub, while the library's GridLine keeps them as
        ''' its color, highlight color and shadow color.
        ''' </summary>
        Public Sub New(type As GridLineType, color As Color, highlight As Color, shadow As Color)
            Me.Type = type
        End Sub
    End Class

    ''' <summary>Look settings the designers set; the stand-in keeps them.</summary>
    Public Class StyleInfo
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property HorizontalAlignment As CellHorizontalAlignment = CellHorizontalAlignment.General
        Public Property VerticalAlignment As CellVerticalAlignment = CellVerticalAlignment.General
        Public Property Locked As Boolean
        Public Property Parent As String
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property NoteIndicatorColor As Color
        Public Property Font As Font
        Public Property CellType As FarPoint.Win.Spread.CellType.ICellType
        Public Property Renderer As Object
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The name is dropped here, and the next constructor keeps only the parent, while the
        ''' library's NamedStyle keeps the given name as its Name.
        ''' </summary>
        Public Sub New(name As String)
        End Sub
        Public Sub New(name As String, parent As String)
            Me.Parent = parent
        End Sub
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
        Public Overloads Sub AddRange(styles As NamedStyle())
            MyBase.AddRange(styles)
        End Sub
    End Class

    Public Class FlatScrollBarRenderer
        Public Property ArrowColor As Color
        Public Property BackColor As Color
        Public Property TrackBarBackColor As Color
    End Class

    Public Class FlatFocusIndicatorRenderer
    End Class

    Public Class FpScrollBarButtonCollection
        Public Sub New(buttons As String)
        End Sub
    End Class

    Public Class ScrollBarInfo
        Public Property Renderer As Object
        Public Property Name As String
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property TabIndex As Integer
    End Class

    Public Class TipAppearance
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
    End Class

    Public Class SpreadSkin
    End Class

    Public NotInheritable Class DefaultSpreadSkins
        ''' <summary>
        ''' These skins are empty objects with no settings in this stub, while the library's
        ''' built-in skins carry colors and renderers for the whole control.
        ''' </summary>
        Public Shared ReadOnly Property Office2016White As New SpreadSkin()
        Public Shared ReadOnly Property Office2016Colorful As New SpreadSkin()
    End Class

    Public NotInheritable Class DefaultSkins
        Public Shared ReadOnly Property [Default] As New SpreadSkin()
    End Class

    Public Class SheetTabInfo
        Public Property Font As Font
    End Class

    Public Class TabStripInfo
        Public Property ButtonPolicy As TabStripButtonPolicy
        Public Property DefaultSheetTab As New SheetTabInfo()
    End Class

    ''' <summary>
    ''' Empty in this stub, while the library's InputMap maps keys to the actions the control runs.
    ''' </summary>
    Public Class InputMap
    End Class

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    Public Enum SortIndicator
        None
        Ascending
    End Enum

    Public Enum MergePolicy
        None
        Restricted
        Always
    End Enum

    Public Enum SelectionUnit
        Cell
        Row
    End Enum

    Public Enum SelectionPolicy
        [Single]
        Range
        MultiRange
    End Enum

    Public Class CellRange
        Public Property Row As Integer
        Public Property Column As Integer
        Public Property RowCount As Integer
        Public Property ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
    End Class

End Namespace
