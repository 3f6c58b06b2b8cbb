' Stand-in for DevComponents DotNetBar (which can't be had here), written from the callers in src.
' Enums and look-only style settings: designers set them, nothing reads them.
Namespace DevComponents.DotNetBar

    Public Enum eDotNetBarStyle
        Office2000 = 0
        Office2007 = 3
        Office2010 = 7
        StyleManagerControlled = 9
        VisualStudio2012Light = 12
        Office2013 = 13
        Office2016 = 15
    End Enum

    Public Enum eButtonColor
        Orange = 0
        Office2007WithBackground = 1
        BlueWithBackground = 2
        OrangeWithBackground = 3
    End Enum

    Public Enum eColorSchemePart
        None = 0
        BarBackground
        BarBackground2
        BarDockedBackground
        BarDockedBackground2
        BarDockedBorder
        DockSiteBackColor
        ItemPressedBackColor
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum

    Public Enum eCornerType
        Square = 0
    End Enum

    Public Enum eBorderType
        SingleLine = 1
    End Enum

    Public Enum eStyleBorderType
        Solid = 1
    End Enum

    <Flags>
    Public Enum eBorderSide
        Left = 1
        Right = 2
        Bottom = 8
    End Enum

    Public Enum eShortcut
        None = 0
        F2
        AltDown
        AltDownArrow
    End Enum

    Public Enum eSymbolSet
        Material = 1
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox = 0
    End Enum

    Public Enum eTabStripStyle
        SimulatedTheme = 0
    End Enum

    Public Enum eWatermarkBehavior
        HideNonEmpty = 1
    End Enum

    Public Enum eToastGlowColor
        Red = 0
    End Enum

    Public Enum eToastPosition
        MiddleCenter = 0
    End Enum

    ''' <summary>Look-only style of a control part (BackgroundStyle, Border, calendar parts).</summary>
    Public Class ElementStyle
        ''' <summary>
        ''' This stub draws none of these settings, whereas DotNetBar paints a control part from its
        ''' ElementStyle, including back colours, gradient and borders.
        ''' </summary>
        Public Property [Class] As String = ""
        Public Property CornerType As eCornerType
        Public Property BackColor As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColor As Color
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
    End Class

    ''' <summary>Look-only colour: a fixed colour or a part of the colour scheme.</summary>
    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Look-only style of a PanelEx (and tab panels).</summary>
    Public Class ItemStyle
        Public Property Alignment As StringAlignment
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property Border As eBorderType
        Public Property BorderSide As eBorderSide
        Public Property GradientAngle As Integer
    End Class

End Namespace
