<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCareLogin
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareLogin))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbChangePassword = New DevComponents.DotNetBar.LabelX()
        Me.chkSaveID = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnOk = New DevComponents.DotNetBar.ButtonX()
        Me.txtPassword = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUserID = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(11, 69)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'lbChangePassword
        '
        Me.lbChangePassword.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.lbChangePassword.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbChangePassword.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbChangePassword.Font = New System.Drawing.Font("굴림", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbChangePassword.ForeColor = System.Drawing.Color.Maroon
        Me.lbChangePassword.Location = New System.Drawing.Point(243, 135)
        Me.lbChangePassword.Name = "lbChangePassword"
        Me.lbChangePassword.Size = New System.Drawing.Size(94, 23)
        Me.lbChangePassword.TabIndex = 0
        Me.lbChangePassword.Text = "비밀번호 변경"
        Me.lbChangePassword.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'chkSaveID
        '
        Me.chkSaveID.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.chkSaveID.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSaveID.Location = New System.Drawing.Point(139, 134)
        Me.chkSaveID.Name = "chkSaveID"
        Me.chkSaveID.Size = New System.Drawing.Size(100, 23)
        Me.chkSaveID.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.chkSaveID.TabIndex = 3
        Me.chkSaveID.Text = "아이디 저장"
        Me.chkSaveID.TextColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCancel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnCancel.Location = New System.Drawing.Point(263, 97)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 24)
        Me.btnCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancel.Symbol = ChrW(&HF00D)
        Me.btnCancel.SymbolSize = 14.0!
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "취  소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        '
        'btnOk
        '
        Me.btnOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOk.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnOk.Location = New System.Drawing.Point(263, 66)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(81, 25)
        Me.btnOk.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnOk.Symbol = ChrW(&HF090)
        Me.btnOk.SymbolSize = 15.0!
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "로그인"
        Me.btnOk.TextColor = System.Drawing.Color.White
        '
        'txtPassword
        '
        '
        '
        '
        Me.txtPassword.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtPassword.Border.BorderBottomWidth = 1
        Me.txtPassword.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtPassword.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtPassword.Border.BorderLeftWidth = 1
        Me.txtPassword.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtPassword.Border.BorderRightWidth = 1
        Me.txtPassword.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtPassword.Border.BorderTopWidth = 1
        Me.txtPassword.Border.Class = "TextBoxBorder"
        Me.txtPassword.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPassword.Location = New System.Drawing.Point(139, 99)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.PreventEnterBeep = True
        Me.txtPassword.Size = New System.Drawing.Size(110, 21)
        Me.txtPassword.TabIndex = 2
        '
        'txtUserID
        '
        '
        '
        '
        Me.txtUserID.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtUserID.Border.BorderBottomWidth = 1
        Me.txtUserID.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtUserID.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtUserID.Border.BorderLeftWidth = 1
        Me.txtUserID.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtUserID.Border.BorderRightWidth = 1
        Me.txtUserID.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtUserID.Border.BorderTopWidth = 1
        Me.txtUserID.Border.Class = "TextBoxBorder"
        Me.txtUserID.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUserID.ImeMode = System.Windows.Forms.ImeMode.Alpha
        Me.txtUserID.Location = New System.Drawing.Point(139, 68)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.PreventEnterBeep = True
        Me.txtUserID.Size = New System.Drawing.Size(110, 21)
        Me.txtUserID.TabIndex = 1
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.Location = New System.Drawing.Point(72, 101)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(61, 23)
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = "비밀번호"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.Location = New System.Drawing.Point(72, 68)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(61, 23)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "아이디"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmCareLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.EvraVo_loginBG
        Me.ClientSize = New System.Drawing.Size(360, 170)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbChangePassword)
        Me.Controls.Add(Me.chkSaveID)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.LabelX9)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmCareLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCareLogin"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbChangePassword As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkSaveID As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtPassword As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUserID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As PictureBox
End Class
