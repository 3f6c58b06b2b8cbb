<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareSeonnap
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareSeonnap))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtBigo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.gbTongjang = New System.Windows.Forms.GroupBox()
        Me.cmbBank = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txtBank = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.dtiBankDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.txtPerson = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.txtSeonnap = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.txtCard = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCashKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.pnl1 = New DevComponents.DotNetBar.PanelEx()
        Me.flpnlHead = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.chkBank = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbTongjang.SuspendLayout()
        CType(Me.dtiBankDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.pnl1.SuspendLayout()
        Me.flpnlHead.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.GroupBox2)
        Me.PanelEx1.Controls.Add(Me.gbTongjang)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.pnl1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(451, 307)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtBigo)
        Me.GroupBox2.Location = New System.Drawing.Point(228, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(214, 111)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "비고"
        '
        'txtBigo
        '
        '
        '
        '
        Me.txtBigo.Border.Class = "TextBoxBorder"
        Me.txtBigo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBigo.Location = New System.Drawing.Point(5, 15)
        Me.txtBigo.Multiline = True
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.PreventEnterBeep = True
        Me.txtBigo.Size = New System.Drawing.Size(203, 90)
        Me.txtBigo.TabIndex = 0
        '
        'gbTongjang
        '
        Me.gbTongjang.Controls.Add(Me.cmbBank)
        Me.gbTongjang.Controls.Add(Me.LabelX23)
        Me.gbTongjang.Controls.Add(Me.txtBank)
        Me.gbTongjang.Controls.Add(Me.LabelX24)
        Me.gbTongjang.Controls.Add(Me.dtiBankDate)
        Me.gbTongjang.Controls.Add(Me.LabelX26)
        Me.gbTongjang.Controls.Add(Me.LabelX25)
        Me.gbTongjang.Controls.Add(Me.txtPerson)
        Me.gbTongjang.Enabled = False
        Me.gbTongjang.Location = New System.Drawing.Point(10, 162)
        Me.gbTongjang.Name = "gbTongjang"
        Me.gbTongjang.Size = New System.Drawing.Size(429, 129)
        Me.gbTongjang.TabIndex = 3
        Me.gbTongjang.TabStop = False
        Me.gbTongjang.Text = "통장수납"
        '
        'cmbBank
        '
        Me.cmbBank.DisplayMember = "Text"
        Me.cmbBank.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBank.FormattingEnabled = True
        Me.cmbBank.ItemHeight = 16
        Me.cmbBank.Location = New System.Drawing.Point(73, 15)
        Me.cmbBank.Name = "cmbBank"
        Me.cmbBank.Size = New System.Drawing.Size(350, 22)
        Me.cmbBank.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBank.TabIndex = 1
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(-5, 19)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(72, 18)
        Me.LabelX23.TabIndex = 0
        Me.LabelX23.Text = "통장선택"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtBank
        '
        '
        '
        '
        Me.txtBank.Border.Class = "TextBoxBorder"
        Me.txtBank.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBank.Location = New System.Drawing.Point(73, 97)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.PreventEnterBeep = True
        Me.txtBank.ReadOnly = True
        Me.txtBank.Size = New System.Drawing.Size(124, 21)
        Me.txtBank.TabIndex = 4
        Me.txtBank.Tag = "기저귀"
        Me.txtBank.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX24
        '
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(-5, 46)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(72, 18)
        Me.LabelX24.TabIndex = 0
        Me.LabelX24.Text = "입금일자"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtiBankDate
        '
        Me.dtiBankDate.AllowEmptyState = False
        '
        '
        '
        Me.dtiBankDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiBankDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiBankDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiBankDate.ButtonDropDown.Visible = True
        Me.dtiBankDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiBankDate.IsPopupCalendarOpen = False
        Me.dtiBankDate.Location = New System.Drawing.Point(73, 43)
        '
        '
        '
        '
        '
        '
        Me.dtiBankDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiBankDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiBankDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiBankDate.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiBankDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiBankDate.Name = "dtiBankDate"
        Me.dtiBankDate.Size = New System.Drawing.Size(125, 21)
        Me.dtiBankDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiBankDate.TabIndex = 2
        Me.dtiBankDate.Value = New Date(2018, 11, 2, 11, 4, 1, 711)
        '
        'LabelX26
        '
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(-5, 100)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(72, 18)
        Me.LabelX26.TabIndex = 0
        Me.LabelX26.Text = "통장금액"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX25
        '
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(14, 73)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(53, 18)
        Me.LabelX25.TabIndex = 0
        Me.LabelX25.Text = "입금자"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPerson
        '
        '
        '
        '
        Me.txtPerson.Border.Class = "TextBoxBorder"
        Me.txtPerson.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPerson.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtPerson.Location = New System.Drawing.Point(73, 70)
        Me.txtPerson.Name = "txtPerson"
        Me.txtPerson.PreventEnterBeep = True
        Me.txtPerson.Size = New System.Drawing.Size(125, 21)
        Me.txtPerson.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelX2)
        Me.GroupBox1.Controls.Add(Me.LabelX38)
        Me.GroupBox1.Controls.Add(Me.txtSeonnap)
        Me.GroupBox1.Controls.Add(Me.LabelX37)
        Me.GroupBox1.Controls.Add(Me.txtCard)
        Me.GroupBox1.Controls.Add(Me.txtCashKumak)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 111)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "선납금추가"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(0, 20)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(78, 18)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "보유 선납금"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.Location = New System.Drawing.Point(10, 47)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(68, 18)
        Me.LabelX38.TabIndex = 0
        Me.LabelX38.Text = "현금금액"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSeonnap
        '
        Me.txtSeonnap.BackColor = System.Drawing.SystemColors.MenuHighlight
        '
        '
        '
        Me.txtSeonnap.Border.Class = "TextBoxBorder"
        Me.txtSeonnap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSeonnap.ForeColor = System.Drawing.Color.White
        Me.txtSeonnap.Location = New System.Drawing.Point(82, 17)
        Me.txtSeonnap.Name = "txtSeonnap"
        Me.txtSeonnap.PreventEnterBeep = True
        Me.txtSeonnap.ReadOnly = True
        Me.txtSeonnap.Size = New System.Drawing.Size(123, 21)
        Me.txtSeonnap.TabIndex = 1
        Me.txtSeonnap.Tag = "기저귀"
        Me.txtSeonnap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX37
        '
        Me.LabelX37.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.Location = New System.Drawing.Point(10, 74)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(68, 18)
        Me.LabelX37.TabIndex = 0
        Me.LabelX37.Text = "카드금액"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCard
        '
        '
        '
        '
        Me.txtCard.Border.Class = "TextBoxBorder"
        Me.txtCard.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCard.Location = New System.Drawing.Point(82, 71)
        Me.txtCard.Name = "txtCard"
        Me.txtCard.PreventEnterBeep = True
        Me.txtCard.Size = New System.Drawing.Size(123, 21)
        Me.txtCard.TabIndex = 3
        Me.txtCard.Tag = "기저귀"
        Me.txtCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCashKumak
        '
        '
        '
        '
        Me.txtCashKumak.Border.Class = "TextBoxBorder"
        Me.txtCashKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCashKumak.Location = New System.Drawing.Point(82, 44)
        Me.txtCashKumak.Name = "txtCashKumak"
        Me.txtCashKumak.PreventEnterBeep = True
        Me.txtCashKumak.Size = New System.Drawing.Size(123, 21)
        Me.txtCashKumak.TabIndex = 2
        Me.txtCashKumak.Tag = "기저귀"
        Me.txtCashKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'pnl1
        '
        Me.pnl1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnl1.Controls.Add(Me.flpnlHead)
        Me.pnl1.Controls.Add(Me.chkBank)
        Me.pnl1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl1.Location = New System.Drawing.Point(0, 0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(451, 37)
        Me.pnl1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl1.Style.GradientAngle = 90
        Me.pnl1.TabIndex = 0
        '
        'flpnlHead
        '
        Me.flpnlHead.Controls.Add(Me.btnExit)
        Me.flpnlHead.Controls.Add(Me.btnAdd)
        Me.flpnlHead.Dock = System.Windows.Forms.DockStyle.Right
        Me.flpnlHead.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.flpnlHead.Location = New System.Drawing.Point(159, 0)
        Me.flpnlHead.Margin = New System.Windows.Forms.Padding(0)
        Me.flpnlHead.Name = "flpnlHead"
        Me.flpnlHead.Size = New System.Drawing.Size(292, 37)
        Me.flpnlHead.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(217, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 37)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.Symbol = Global.Microsoft.VisualBasic.ChrW(61453)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        Me.btnExit.SymbolSize = 15.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "취소"
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnAdd.Location = New System.Drawing.Point(142, 0)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 37)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdd.Symbol = Global.Microsoft.VisualBasic.ChrW(61452)
        Me.btnAdd.SymbolSize = 15.0!
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "추가"
        '
        'chkBank
        '
        Me.chkBank.AutoSize = True
        Me.chkBank.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.chkBank.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBank.Location = New System.Drawing.Point(15, 11)
        Me.chkBank.Name = "chkBank"
        Me.chkBank.Size = New System.Drawing.Size(76, 18)
        Me.chkBank.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkBank.TabIndex = 1
        Me.chkBank.Text = "통장수납"
        Me.chkBank.TextColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'frmCareSeonnap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 307)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCareSeonnap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "케어 수납 선납금 추가"
        Me.PanelEx1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbTongjang.ResumeLayout(False)
        CType(Me.dtiBankDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.pnl1.ResumeLayout(False)
        Me.pnl1.PerformLayout()
        Me.flpnlHead.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents gbTongjang As GroupBox
    Friend WithEvents cmbBank As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBank As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiBankDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtPerson As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkBank As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSeonnap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCard As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCashKumak As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents pnl1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents flpnlHead As FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtBigo As DevComponents.DotNetBar.Controls.TextBoxX
End Class
