' Stand-in for DevComponents DotNetBar (which can't be had here), written from the callers in src.
' The DevComponents.DotNetBar.Controls: plain WinForms controls with the extra members src sets.
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A TextBox with a grey watermark when empty and up to two small buttons at its right edge.</summary>
    Public Class TextBoxX
        Inherits TextBox

        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler

        ''' <summary>
        ''' Border is only stored here, so the plain TextBox border is drawn, unlike DotNetBar,
        ''' which applies this style.
        ''' </summary>
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        Public ReadOnly Property ButtonCustom2 As New InputButtonSettings
        ''' <summary>
        ''' Only stored here, so Enter is not kept from beeping as it is in DotNetBar.
        ''' </summary>
        Public Property PreventEnterBeep As Boolean
        Public Property IsEnterInputKey As Boolean

        Private ReadOnly btn1 As Label = NewButton()
        Private ReadOnly btn2 As Label = NewButton()
        Private ReadOnly mark As New Label With {.Dock = DockStyle.Fill, .ForeColor = SystemColors.GrayText, .Visible = False}
        Private _watermarkText As String = ""
        Private _watermarkEnabled As Boolean = True
        Private _watermarkBehavior As eWatermarkBehavior

        Public Sub New()
            Controls.Add(mark)
            Controls.Add(btn2)
            Controls.Add(btn1)
            AddHandler btn1.Click, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            AddHandler btn2.Click, Sub() RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty)
            AddHandler mark.Click, Sub() Focus()
            AddHandler mark.DoubleClick, Sub(sender, e) OnDoubleClick(e)
            AddHandler ButtonCustom.Changed, AddressOf UpdateParts
            AddHandler ButtonCustom2.Changed, AddressOf UpdateParts
        End Sub

        Public Property WatermarkText As String
            Get
                Return _watermarkText
            End Get
            Set(value As String)
                _watermarkText = If(value, "")
                UpdateParts()
            End Set
        End Property

        Public Property WatermarkEnabled As Boolean
            Get
                Return _watermarkEnabled
            End Get
            Set(value As Boolean)
                _watermarkEnabled = value
                UpdateParts()
            End Set
        End Property

        Public Property WatermarkBehavior As eWatermarkBehavior
            Get
                Return _watermarkBehavior
            End Get
            Set(value As eWatermarkBehavior)
                _watermarkBehavior = value
                UpdateParts()
            End Set
        End Property

        Private Sub UpdateParts()
            If mark Is Nothing Then Return ' called by the base constructor
            SetButton(btn1, ButtonCustom)
            SetButton(btn2, ButtonCustom2)
            mark.Text = _watermarkText
            mark.TextAlign = If(TextAlign = HorizontalAlignment.Right, ContentAlignment.MiddleRight,
                             If(TextAlign = HorizontalAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft))
            mark.Visible = _watermarkEnabled AndAlso _watermarkText <> "" AndAlso Text = "" AndAlso
                           (_watermarkBehavior = eWatermarkBehavior.HideNonEmpty OrElse Not Focused)
        End Sub

        ''' <summary>A label drawn as a small flat button (a Button's text is clipped at this height under Mono).</summary>
        Private Shared Function NewButton() As Label
            Return New Label With {.Dock = DockStyle.Right, .Visible = False, .Cursor = Cursors.Default, .TextAlign = ContentAlignment.MiddleCenter,
                                   .BorderStyle = BorderStyle.FixedSingle, .BackColor = SystemColors.Control, .ForeColor = SystemColors.ControlText}
        End Function

        Private Shared Sub SetButton(b As Label, s As InputButtonSettings)
            b.Text = If(s.Text <> "", s.Text, "...")
            b.Width = TextRenderer.MeasureText(b.Text, b.Font).Width + 8
            b.Visible = s.Visible
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            UpdateParts()
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnTextAlignChanged(e As EventArgs)
            UpdateParts()
            MyBase.OnTextAlignChanged(e)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            UpdateParts()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLostFocus(e As EventArgs)
            UpdateParts()
            MyBase.OnLostFocus(e)
        End Sub

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            If IsEnterInputKey AndAlso keyData = Keys.Enter Then Return True
            Return MyBase.IsInputKey(keyData)
        End Function
    End Class

    ''' <summary>A ComboBox that draws its own items when DrawMode is owner-draw.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Public Property Style As eDotNetBarStyle

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        ''' <summary>
        ''' BackgroundStyle and Style are only stored and not painted here, unlike DotNetBar.
        ''' </summary>
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Style As eDotNetBarStyle

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    Public Class RichTextBoxEx
        Inherits RichTextBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
    End Class

    Public Class ProgressBarX
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        ''' <summary>
        ''' Only stored here, so the bar's Text is never drawn, while DotNetBar shows it on the bar
        ''' when this is True.
        ''' </summary>
        Public Property TextVisible As Boolean
    End Class

    ''' <summary>
    ''' As a plain ProgressBar, this draws a straight bar and ignores PieBorderDark and
    ''' ProgressColor, unlike DotNetBar's CircularProgress, which draws a circular indicator in
    ''' those colours.
    ''' </summary>
    Public Class CircularProgress
        Inherits ProgressBar
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Shadows Property Style As eDotNetBarStyle
        Public Property PieBorderDark As Color
        Public Property ProgressColor As Color
    End Class

End Namespace
