<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareSunapAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareSunapAdd))
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtoRest2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtRest2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.txtCash2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCard2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHal2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtoRest1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtRest1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.txtCash1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCard1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHal1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtoRest0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.txtRest0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.txtCash0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCard0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtHal0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.pnlTop.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlTop.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlTop.Controls.Add(Me.lbSub)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(618, 37)
        Me.pnlTop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTop.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlTop.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSave)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(271, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(347, 37)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(272, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 38)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "취소"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(197, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 38)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 14.0!
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "추가"
        Me.btnSave.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'lbSub
        '
        Me.lbSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSub.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbSub.Font = New System.Drawing.Font("맑은 고딕", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbSub.Location = New System.Drawing.Point(0, 0)
        Me.lbSub.Name = "lbSub"
        Me.lbSub.Size = New System.Drawing.Size(91, 37)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "수납 추가"
        Me.lbSub.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.GroupBox3)
        Me.PanelEx2.Controls.Add(Me.GroupBox2)
        Me.PanelEx2.Controls.Add(Me.GroupBox1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 37)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(618, 163)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 4
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.txtoRest2)
        Me.GroupBox3.Controls.Add(Me.LabelX3)
        Me.GroupBox3.Controls.Add(Me.txtRest2)
        Me.GroupBox3.Controls.Add(Me.LabelX39)
        Me.GroupBox3.Controls.Add(Me.txtCash2)
        Me.GroupBox3.Controls.Add(Me.txtCard2)
        Me.GroupBox3.Controls.Add(Me.txtHal2)
        Me.GroupBox3.Controls.Add(Me.LabelX40)
        Me.GroupBox3.Controls.Add(Me.LabelX41)
        Me.GroupBox3.Controls.Add(Me.LabelX42)
        Me.GroupBox3.Location = New System.Drawing.Point(415, 5)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(198, 155)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "기타 수납"
        '
        'txtoRest2
        '
        '
        '
        '
        Me.txtoRest2.Border.Class = "TextBoxBorder"
        Me.txtoRest2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtoRest2.Location = New System.Drawing.Point(78, 17)
        Me.txtoRest2.Name = "txtoRest2"
        Me.txtoRest2.PreventEnterBeep = True
        Me.txtoRest2.ReadOnly = True
        Me.txtoRest2.Size = New System.Drawing.Size(110, 21)
        Me.txtoRest2.TabIndex = 1
        Me.txtoRest2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(6, 20)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(68, 18)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "미납금액"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtRest2
        '
        '
        '
        '
        Me.txtRest2.Border.Class = "TextBoxBorder"
        Me.txtRest2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRest2.Location = New System.Drawing.Point(78, 125)
        Me.txtRest2.Name = "txtRest2"
        Me.txtRest2.PreventEnterBeep = True
        Me.txtRest2.ReadOnly = True
        Me.txtRest2.Size = New System.Drawing.Size(110, 21)
        Me.txtRest2.TabIndex = 5
        Me.txtRest2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX39
        '
        Me.LabelX39.BackColor = System.Drawing.Color.Transparent
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.Location = New System.Drawing.Point(6, 128)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(68, 18)
        Me.LabelX39.TabIndex = 0
        Me.LabelX39.Text = "수납차액"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCash2
        '
        '
        '
        '
        Me.txtCash2.Border.Class = "TextBoxBorder"
        Me.txtCash2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCash2.Location = New System.Drawing.Point(78, 44)
        Me.txtCash2.Name = "txtCash2"
        Me.txtCash2.PreventEnterBeep = True
        Me.txtCash2.Size = New System.Drawing.Size(110, 21)
        Me.txtCash2.TabIndex = 2
        Me.txtCash2.Tag = "기타"
        Me.txtCash2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCard2
        '
        '
        '
        '
        Me.txtCard2.Border.Class = "TextBoxBorder"
        Me.txtCard2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCard2.Location = New System.Drawing.Point(78, 71)
        Me.txtCard2.Name = "txtCard2"
        Me.txtCard2.PreventEnterBeep = True
        Me.txtCard2.Size = New System.Drawing.Size(110, 21)
        Me.txtCard2.TabIndex = 3
        Me.txtCard2.Tag = "기타"
        Me.txtCard2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHal2
        '
        '
        '
        '
        Me.txtHal2.Border.Class = "TextBoxBorder"
        Me.txtHal2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHal2.Location = New System.Drawing.Point(78, 98)
        Me.txtHal2.Name = "txtHal2"
        Me.txtHal2.PreventEnterBeep = True
        Me.txtHal2.Size = New System.Drawing.Size(110, 21)
        Me.txtHal2.TabIndex = 4
        Me.txtHal2.Tag = "기타"
        Me.txtHal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX40
        '
        Me.LabelX40.BackColor = System.Drawing.Color.Transparent
        Me.LabelX40.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX40.Location = New System.Drawing.Point(6, 101)
        Me.LabelX40.Name = "LabelX40"
        Me.LabelX40.Size = New System.Drawing.Size(68, 18)
        Me.LabelX40.TabIndex = 0
        Me.LabelX40.Text = "할인금액"
        Me.LabelX40.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX41
        '
        Me.LabelX41.BackColor = System.Drawing.Color.Transparent
        Me.LabelX41.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX41.Location = New System.Drawing.Point(6, 74)
        Me.LabelX41.Name = "LabelX41"
        Me.LabelX41.Size = New System.Drawing.Size(68, 18)
        Me.LabelX41.TabIndex = 0
        Me.LabelX41.Text = "카드금액"
        Me.LabelX41.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX42
        '
        Me.LabelX42.BackColor = System.Drawing.Color.Transparent
        Me.LabelX42.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX42.Location = New System.Drawing.Point(6, 47)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(68, 18)
        Me.LabelX42.TabIndex = 0
        Me.LabelX42.Text = "현금금액"
        Me.LabelX42.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.txtoRest1)
        Me.GroupBox2.Controls.Add(Me.LabelX2)
        Me.GroupBox2.Controls.Add(Me.txtRest1)
        Me.GroupBox2.Controls.Add(Me.LabelX35)
        Me.GroupBox2.Controls.Add(Me.txtCash1)
        Me.GroupBox2.Controls.Add(Me.txtCard1)
        Me.GroupBox2.Controls.Add(Me.txtHal1)
        Me.GroupBox2.Controls.Add(Me.LabelX36)
        Me.GroupBox2.Controls.Add(Me.LabelX37)
        Me.GroupBox2.Controls.Add(Me.LabelX38)
        Me.GroupBox2.Location = New System.Drawing.Point(210, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(198, 155)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "위생소모품 수납"
        '
        'txtoRest1
        '
        '
        '
        '
        Me.txtoRest1.Border.Class = "TextBoxBorder"
        Me.txtoRest1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtoRest1.Location = New System.Drawing.Point(78, 17)
        Me.txtoRest1.Name = "txtoRest1"
        Me.txtoRest1.PreventEnterBeep = True
        Me.txtoRest1.ReadOnly = True
        Me.txtoRest1.Size = New System.Drawing.Size(110, 21)
        Me.txtoRest1.TabIndex = 1
        Me.txtoRest1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(6, 20)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(68, 18)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "미납금액"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtRest1
        '
        '
        '
        '
        Me.txtRest1.Border.Class = "TextBoxBorder"
        Me.txtRest1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRest1.Location = New System.Drawing.Point(78, 125)
        Me.txtRest1.Name = "txtRest1"
        Me.txtRest1.PreventEnterBeep = True
        Me.txtRest1.ReadOnly = True
        Me.txtRest1.Size = New System.Drawing.Size(110, 21)
        Me.txtRest1.TabIndex = 5
        Me.txtRest1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX35
        '
        Me.LabelX35.BackColor = System.Drawing.Color.Transparent
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.Location = New System.Drawing.Point(6, 128)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(68, 18)
        Me.LabelX35.TabIndex = 0
        Me.LabelX35.Text = "수납차액"
        Me.LabelX35.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCash1
        '
        '
        '
        '
        Me.txtCash1.Border.Class = "TextBoxBorder"
        Me.txtCash1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCash1.Location = New System.Drawing.Point(78, 44)
        Me.txtCash1.Name = "txtCash1"
        Me.txtCash1.PreventEnterBeep = True
        Me.txtCash1.Size = New System.Drawing.Size(110, 21)
        Me.txtCash1.TabIndex = 2
        Me.txtCash1.Tag = "기저귀"
        Me.txtCash1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCard1
        '
        '
        '
        '
        Me.txtCard1.Border.Class = "TextBoxBorder"
        Me.txtCard1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCard1.Location = New System.Drawing.Point(78, 71)
        Me.txtCard1.Name = "txtCard1"
        Me.txtCard1.PreventEnterBeep = True
        Me.txtCard1.Size = New System.Drawing.Size(110, 21)
        Me.txtCard1.TabIndex = 3
        Me.txtCard1.Tag = "기저귀"
        Me.txtCard1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHal1
        '
        '
        '
        '
        Me.txtHal1.Border.Class = "TextBoxBorder"
        Me.txtHal1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHal1.Location = New System.Drawing.Point(78, 98)
        Me.txtHal1.Name = "txtHal1"
        Me.txtHal1.PreventEnterBeep = True
        Me.txtHal1.Size = New System.Drawing.Size(110, 21)
        Me.txtHal1.TabIndex = 4
        Me.txtHal1.Tag = "기저귀"
        Me.txtHal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX36
        '
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.Location = New System.Drawing.Point(6, 101)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(68, 18)
        Me.LabelX36.TabIndex = 0
        Me.LabelX36.Text = "할인금액"
        Me.LabelX36.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX37
        '
        Me.LabelX37.BackColor = System.Drawing.Color.Transparent
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.Location = New System.Drawing.Point(6, 74)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(68, 18)
        Me.LabelX37.TabIndex = 0
        Me.LabelX37.Text = "카드금액"
        Me.LabelX37.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.Location = New System.Drawing.Point(6, 47)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(68, 18)
        Me.LabelX38.TabIndex = 0
        Me.LabelX38.Text = "현금금액"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtoRest0)
        Me.GroupBox1.Controls.Add(Me.LabelX4)
        Me.GroupBox1.Controls.Add(Me.txtRest0)
        Me.GroupBox1.Controls.Add(Me.LabelX34)
        Me.GroupBox1.Controls.Add(Me.txtCash0)
        Me.GroupBox1.Controls.Add(Me.txtCard0)
        Me.GroupBox1.Controls.Add(Me.txtHal0)
        Me.GroupBox1.Controls.Add(Me.LabelX33)
        Me.GroupBox1.Controls.Add(Me.LabelX29)
        Me.GroupBox1.Controls.Add(Me.LabelX28)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(198, 155)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "간병비 수납"
        '
        'txtoRest0
        '
        '
        '
        '
        Me.txtoRest0.Border.Class = "TextBoxBorder"
        Me.txtoRest0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtoRest0.Location = New System.Drawing.Point(78, 17)
        Me.txtoRest0.Name = "txtoRest0"
        Me.txtoRest0.PreventEnterBeep = True
        Me.txtoRest0.ReadOnly = True
        Me.txtoRest0.Size = New System.Drawing.Size(110, 21)
        Me.txtoRest0.TabIndex = 1
        Me.txtoRest0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(6, 20)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(68, 18)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "미납금액"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtRest0
        '
        '
        '
        '
        Me.txtRest0.Border.Class = "TextBoxBorder"
        Me.txtRest0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtRest0.Location = New System.Drawing.Point(78, 125)
        Me.txtRest0.Name = "txtRest0"
        Me.txtRest0.PreventEnterBeep = True
        Me.txtRest0.ReadOnly = True
        Me.txtRest0.Size = New System.Drawing.Size(110, 21)
        Me.txtRest0.TabIndex = 5
        Me.txtRest0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX34
        '
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Location = New System.Drawing.Point(6, 128)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(68, 18)
        Me.LabelX34.TabIndex = 0
        Me.LabelX34.Text = "수납차액"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCash0
        '
        '
        '
        '
        Me.txtCash0.Border.Class = "TextBoxBorder"
        Me.txtCash0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCash0.Location = New System.Drawing.Point(78, 44)
        Me.txtCash0.Name = "txtCash0"
        Me.txtCash0.PreventEnterBeep = True
        Me.txtCash0.Size = New System.Drawing.Size(110, 21)
        Me.txtCash0.TabIndex = 2
        Me.txtCash0.Tag = "간병비"
        Me.txtCash0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCard0
        '
        '
        '
        '
        Me.txtCard0.Border.Class = "TextBoxBorder"
        Me.txtCard0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCard0.Location = New System.Drawing.Point(78, 71)
        Me.txtCard0.Name = "txtCard0"
        Me.txtCard0.PreventEnterBeep = True
        Me.txtCard0.Size = New System.Drawing.Size(110, 21)
        Me.txtCard0.TabIndex = 3
        Me.txtCard0.Tag = "간병비"
        Me.txtCard0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHal0
        '
        '
        '
        '
        Me.txtHal0.Border.Class = "TextBoxBorder"
        Me.txtHal0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHal0.Location = New System.Drawing.Point(78, 98)
        Me.txtHal0.Name = "txtHal0"
        Me.txtHal0.PreventEnterBeep = True
        Me.txtHal0.Size = New System.Drawing.Size(110, 21)
        Me.txtHal0.TabIndex = 4
        Me.txtHal0.Tag = "간병비"
        Me.txtHal0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX33
        '
        Me.LabelX33.BackColor = System.Drawing.Color.Transparent
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(6, 101)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(68, 18)
        Me.LabelX33.TabIndex = 0
        Me.LabelX33.Text = "할인금액"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX29
        '
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(6, 74)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(68, 18)
        Me.LabelX29.TabIndex = 0
        Me.LabelX29.Text = "카드금액"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(6, 47)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(68, 18)
        Me.LabelX28.TabIndex = 0
        Me.LabelX28.Text = "현금금액"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'frmCareSunapAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 200)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCareSunapAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "케어 수납 추가"
        Me.pnlTop.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtoRest2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRest2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCash2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCard2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtHal2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX40 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX41 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX42 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtoRest1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRest1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCash1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCard1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtHal1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtoRest0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRest0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCash0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCard0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtHal0 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX

End Class
