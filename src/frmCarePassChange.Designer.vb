<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarePassChange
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCarePassChange))
        Me.btnCancle = New DevComponents.DotNetBar.ButtonX()
        Me.btnChange = New DevComponents.DotNetBar.ButtonX()
        Me.txtRePassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNewPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtOldPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'btnCancle
        '
        Me.btnCancle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancle.BackColor = System.Drawing.Color.SteelBlue
        Me.btnCancle.ColorTable = CType(8, DevComponents.DotNetBar.eButtonColor)
        Me.btnCancle.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnCancle.Location = New System.Drawing.Point(227, 96)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(75, 31)
        Me.btnCancle.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancle.Symbol = ChrW(&HF01E)
        Me.btnCancle.SymbolSize = 14.0!
        Me.btnCancle.TabIndex = 5
        Me.btnCancle.Text = "취소"
        Me.btnCancle.TextColor = System.Drawing.Color.White
        '
        'btnChange
        '
        Me.btnChange.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChange.BackColor = System.Drawing.Color.SteelBlue
        Me.btnChange.ColorTable = CType(8, DevComponents.DotNetBar.eButtonColor)
        Me.btnChange.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnChange.Location = New System.Drawing.Point(146, 96)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(75, 31)
        Me.btnChange.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnChange.Symbol = ChrW(&HF0C7)
        Me.btnChange.SymbolSize = 14.0!
        Me.btnChange.TabIndex = 4
        Me.btnChange.Text = "변경"
        Me.btnChange.TextColor = System.Drawing.Color.White
        '
        'txtRePassword
        '
        Me.txtRePassword.Border.BackColor = System.Drawing.Color.SteelBlue
        Me.txtRePassword.Border.Class = "TextBoxBorder"
        Me.txtRePassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRePassword.Location = New System.Drawing.Point(131, 64)
        Me.txtRePassword.Multiline = False
        Me.txtRePassword.Name = "txtRePassword"
        Me.txtRePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtRePassword.PreventEnterBeep = True
        Me.txtRePassword.Size = New System.Drawing.Size(174, 26)
        Me.txtRePassword.TabIndex = 3
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Border.BackColor = System.Drawing.Color.SteelBlue
        Me.txtNewPassword.Border.Class = "TextBoxBorder"
        Me.txtNewPassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNewPassword.Location = New System.Drawing.Point(131, 35)
        Me.txtNewPassword.Multiline = False
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.PreventEnterBeep = True
        Me.txtNewPassword.Size = New System.Drawing.Size(174, 26)
        Me.txtNewPassword.TabIndex = 2
        '
        'txtOldPassword
        '
        Me.txtOldPassword.Border.BackColor = System.Drawing.Color.SteelBlue
        Me.txtOldPassword.Border.Class = "TextBoxBorder"
        Me.txtOldPassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtOldPassword.Location = New System.Drawing.Point(131, 6)
        Me.txtOldPassword.Multiline = False
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPassword.PreventEnterBeep = True
        Me.txtOldPassword.Size = New System.Drawing.Size(174, 26)
        Me.txtOldPassword.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(2, 66)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(123, 23)
        Me.LabelX3.Symbol = ChrW(&HF04B)
        Me.LabelX3.SymbolSize = 8.0!
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "비밀번호 확인"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(2, 37)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(123, 23)
        Me.LabelX2.Symbol = ChrW(&HF04B)
        Me.LabelX2.SymbolSize = 8.0!
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "변경 비밀번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Location = New System.Drawing.Point(2, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(123, 23)
        Me.LabelX1.Symbol = ChrW(&HF04B)
        Me.LabelX1.SymbolSize = 8.0!
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "현재 비밀번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'frmCarePassChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 132)
        Me.Controls.Add(Me.btnCancle)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.txtRePassword)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.txtOldPassword)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCarePassChange"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "케어 수납 비밀번호 변경"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnChange As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtRePassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNewPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOldPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
