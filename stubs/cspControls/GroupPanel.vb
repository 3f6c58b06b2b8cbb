' Stand-in for the maker's cspControls library (which can't be had here), written from the callers in src.
Namespace cspControls.Common.Model

    ''' <summary>
    ''' Paints a border starting half the title's height down, then draws the title at TitleLeft on
    ''' a strip of BackColor, grey when disabled; setting the colour, the title or TitleLeft
    ''' repaints.
    ''' </summary>
    Public Enum HorizontalAlginment
        Left = 0
    End Enum

End Namespace

Namespace cspControls.Common.View

    ' A titled container like GroupBox: a coloured border with the title set into its top edge.
    Public Class GroupPanel
        Inherits Panel

        Private _borderColor As Color = Color.SteelBlue
        Private _title As String = ""
        Private _titleLeft As Integer = 5

        Public Sub New()
            Me.DoubleBuffered = True
            Me.ResizeRedraw = True
        End Sub

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value
                Invalidate()
            End Set
        End Property

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value
                Invalidate()
            End Set
        End Property

        Public Property TitleAlignment As Common.Model.HorizontalAlginment

        Public Property TitleLeft As Integer
            Get
                Return _titleLeft
            End Get
            Set(value As Integer)
                _titleLeft = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim ts As Size = TextRenderer.MeasureText(_title & "", Me.Font)
            Dim top As Integer = ts.Height \ 2
            Using p As New Pen(_borderColor)
                g.DrawRectangle(p, 0, top, Me.Width - 1, Me.Height - top - 1)
            End Using
            If _title <> "" Then
                Dim r As New Rectangle(_titleLeft, 0, ts.Width, ts.Height)
                Using b As New SolidBrush(Me.BackColor)
                    g.FillRectangle(b, r)
                End Using
                Dim fc As Color = If(Me.Enabled, _borderColor, SystemColors.GrayText)
                TextRenderer.DrawText(g, _title, Me.Font, r, fc)
            End If
        End Sub

    End Class

End Namespace
