' Stand-in for DevComponents DotNetBar (which can't be had here), written from the callers in src.
' DevComponents.Editors: IntegerInput, DateTimeInput and their settings.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    Public Enum eHorizontalAlignment
        Left = 0
        Center = 1
        Right = 2
        Near = 3
    End Enum

    ''' <summary>Settings of an editor's extra button; the owner listens to Changed.</summary>
    Public Class InputButtonSettings
        Friend Event Changed()
        Private _visible As Boolean
        Private _text As String = ""

        Public Property Symbol As String = ""
        Public Property Shortcut As eShortcut

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                RaiseEvent Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                RaiseEvent Changed()
            End Set
        End Property
    End Class

    ''' <summary>A NumericUpDown holding an Integer.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public Property AllowEmptyState As Boolean
        Public Property ShowUpDown As Boolean

        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
        End Sub

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property

        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>Look-only settings of the drop-down calendar.</summary>
    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>A DateTimePicker showing the culture's short date (yyyy-MM-dd under ko-KR), which Text returns.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private _value As Date

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        Public Property AllowEmptyState As Boolean
        Public Property InputHorizontalAlignment As eHorizontalAlignment
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            Value = Nothing
            ' Mono's picker keeps its drop-down calendar in month_calendar and takes only a day that
            ' differs from its own; a pick of that day is taken here when the input shows another.
            Dim calendar = TryCast(GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(Me), MonthCalendar)
            If calendar IsNot Nothing Then AddHandler calendar.DateSelected, AddressOf CalendarDateSelected
        End Sub

        Private Sub CalendarDateSelected(sender As Object, e As DateRangeEventArgs)
            If MyBase.Value <> _value Then OnValueChanged(EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Starts empty (Nothing, as 0001-01-01 also is) and holds any date the program sets, up to
        ''' 9999-12-31. The picker takes the dates its range holds; the others it shows as text.
        ''' </summary>
        Public Shadows Property Value As Date
            Get
                Return _value
            End Get
            Set(value As Date)
                _value = value
                Dim inRange As Boolean = value >= MinDate AndAlso value <= MaxDate
                Format = If(inRange, DateTimePickerFormat.Short, DateTimePickerFormat.Custom)
                CustomFormat = "'" & Text & "'"
                If inRange Then MyBase.Value = value
            End Set
        End Property

        ''' <summary>A date picked in the picker becomes the value.</summary>
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If MyBase.Value <> _value Then Value = MyBase.Value
            MyBase.OnValueChanged(e)
        End Sub

        Public Overrides Property Text As String
            Get
                Return If(_value = Nothing, "", _value.ToString("d"))
            End Get
            Set(value As String)
                If IsDate(value) Then Me.Value = CDate(value)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
