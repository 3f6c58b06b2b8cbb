' Stand-in for DevComponents DotNetBar (which can't be had here), written from the callers in src.
' OfficeForm, LabelX, PanelEx and ToastNotification.
Namespace DevComponents.DotNetBar

    Public Class OfficeForm
        Inherits Form
        Public Property EnableGlass As Boolean = True
        Private _closing As Boolean

        ' Forms dispose themselves while shown modally (Me.Dispose() in a button's handler). Under
        ' Mono that leaves the owner window disabled; closing first ends the dialog as Windows does.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Modal AndAlso Visible AndAlso Not _closing Then
                _closing = True
                Close()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A Label; TextAlignment sets the horizontal place of the text, vertically centred.</summary>
    Public Class LabelX
        Inherits Label

        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single
        Private _alignment As StringAlignment = StringAlignment.Near

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Public Property TextAlignment As StringAlignment
            Get
                Return _alignment
            End Get
            Set(value As StringAlignment)
                _alignment = value
                Select Case value
                    Case StringAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property
    End Class

    Public Class PanelEx
        Inherits Panel
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color
        Public ReadOnly Property Style As New ItemStyle
    End Class

    ''' <summary>Shows a message over a control for a while, as a borderless label on its form.</summary>
    Public Class ToastNotification

        Public Shared Sub Show(parent As Control, message As String, image As Image, timeoutInterval As Integer,
                               glowColor As eToastGlowColor, position As eToastPosition)
            If parent Is Nothing Then Return
            Dim host As Control = If(parent.FindForm(), parent)
            Dim lbl As New Label With {
                .AutoSize = True, .Text = message, .BorderStyle = BorderStyle.FixedSingle,
                .BackColor = Color.FromArgb(48, 48, 48), .ForeColor = Color.White,
                .Font = New Font(parent.Font.FontFamily, 10.0!, FontStyle.Bold)}
            host.Controls.Add(lbl)
            Dim center As Point = host.PointToClient(parent.PointToScreen(
                New Point(parent.ClientSize.Width \ 2, parent.ClientSize.Height \ 2)))
            lbl.Location = New Point(Math.Max(0, center.X - lbl.PreferredWidth \ 2), Math.Max(0, center.Y - lbl.PreferredHeight \ 2))
            lbl.BringToFront()
            Dim tmr As New Timer With {.Interval = Math.Max(1, timeoutInterval)}
            AddHandler tmr.Tick, Sub()
                                     tmr.Dispose()
                                     lbl.Dispose()
                                 End Sub
            tmr.Start()
        End Sub
    End Class

End Namespace
