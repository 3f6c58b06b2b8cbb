' Stand-in for FarPoint Spread for Windows Forms (an outside library that can't be had here), written from the callers in src.
' Cell types: how a value is shown and edited.
Namespace FarPoint.Win.Spread.CellType

    Public Interface ICellType
        Function FormatValue(value As Object) As String
    End Interface

    Public MustInherit Class BaseCellType
        Implements ICellType
        Public Overridable Function FormatValue(value As Object) As String Implements ICellType.FormatValue
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return CStr(value)
        End Function
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
        Public Property WordWrap As Boolean
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property ShrinkToFit As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer = 255
        Public Property [Static] As Boolean
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Overrides Function FormatValue(value As Object) As String
            Return If(IsChecked(value), "True", "False")
        End Function
        Public Shared Function IsChecked(value As Object) As Boolean
            If value Is Nothing OrElse IsDBNull(value) Then Return False
            If TypeOf value Is Boolean Then Return CBool(value)
            Dim s As String = CStr(value).Trim()
            Return s = "1" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean
    End Class

    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property ShowSeparator As Boolean
        ''' <summary>
        ''' FormatValue never reads this, so the "#,##0" pattern groups digits with the current
        ''' culture's group separator, whereas Spread uses this string.
        ''' </summary>
        Public Property Separator As String = ","
        Public Overrides Function FormatValue(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If TypeOf value Is String AndAlso CStr(value) = "" Then Return ""
            If Not IsNumeric(value) Then Return CStr(value)
            Dim d As Decimal = CDec(value)
            Dim fmt As String = If(ShowSeparator, "#,##0", "0")
            If DecimalPlaces > 0 Then fmt &= "." & New String("0"c, DecimalPlaces)
            Return d.ToString(fmt)
        End Function
    End Class

    Public Class CurrencyCellType
        Inherits NumberCellType
        ''' <summary>
        ''' FormatValue is inherited from NumberCellType and never reads this, so no currency symbol
        ''' is shown even when it is True, whereas Spread's CurrencyCellType shows one.
        ''' </summary>
        Public Property ShowCurrencySymbol As Boolean = True
        Public Sub New()
            DecimalPlaces = 0
            ShowSeparator = True
        End Sub
    End Class

    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property Calendar As System.Globalization.Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property MaximumTime As TimeSpan
        Public Property MinimumDate As Date
        Public Property TimeDefault As Date
        Public Overrides Function FormatValue(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If Not TypeOf value Is Date Then Return CStr(value)
            Return CDate(value).ToShortDateString()
        End Function
    End Class

End Namespace
