<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareLoading
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cBar = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.tmr = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cBar
        '
        Me.cBar.BackColor = System.Drawing.SystemColors.Control
        '
        '
        '
        Me.cBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cBar.Location = New System.Drawing.Point(0, 0)
        Me.cBar.Name = "cBar"
        Me.cBar.PieBorderDark = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cBar.ProgressColor = System.Drawing.Color.Blue
        Me.cBar.Size = New System.Drawing.Size(234, 221)
        Me.cBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.cBar.TabIndex = 0
        '
        'tmr
        '
        '
        'frmCareLoading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 221)
        Me.Controls.Add(Me.cBar)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmCareLoading"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCareLoading"
        Me.TransparencyKey = System.Drawing.SystemColors.ActiveBorder
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cBar As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents tmr As System.Windows.Forms.Timer
End Class
