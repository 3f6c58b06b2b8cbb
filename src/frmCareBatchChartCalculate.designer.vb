<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareBatchChartCalculate
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer6 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(CType(0, FarPoint.Win.ComplexBorderSideStyle)), False, False)
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareBatchChartCalculate))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.ChkReCalculate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.btnAdd = New DevComponents.DotNetBar.ButtonX()
        Me.cmbIndex = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtIbYmd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.txtSymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtEymd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.dtpSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.dtpEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sprListM = New FarPoint.Win.Spread.FpSpread()
        Me.sprListM_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprListM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprListM_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.ChkReCalculate)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.lbSub)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1024, 38)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'ChkReCalculate
        '
        Me.ChkReCalculate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkReCalculate.AutoSize = True
        '
        '
        '
        Me.ChkReCalculate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ChkReCalculate.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ChkReCalculate.Location = New System.Drawing.Point(764, 10)
        Me.ChkReCalculate.Name = "ChkReCalculate"
        Me.ChkReCalculate.Size = New System.Drawing.Size(67, 19)
        Me.ChkReCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ChkReCalculate.TabIndex = 1
        Me.ChkReCalculate.Text = "재계산"
        Me.ChkReCalculate.TextColor = System.Drawing.Color.Red
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCalculate)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(834, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(190, 38)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(110, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 38)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCalculate.Location = New System.Drawing.Point(30, 0)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(80, 38)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF1C9)
        Me.btnCalculate.SymbolSize = 14.0!
        Me.btnCalculate.TabIndex = 0
        Me.btnCalculate.Text = "계산"
        Me.btnCalculate.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'lbSub
        '
        '
        '
        '
        Me.lbSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSub.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbSub.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbSub.Location = New System.Drawing.Point(0, 0)
        Me.lbSub.Name = "lbSub"
        Me.lbSub.Size = New System.Drawing.Size(129, 38)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "환자별 계산"
        Me.lbSub.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.bar)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 611)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1024, 21)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'bar
        '
        '
        '
        '
        Me.bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.bar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.bar.Location = New System.Drawing.Point(0, 0)
        Me.bar.Name = "bar"
        Me.bar.Size = New System.Drawing.Size(1024, 21)
        Me.bar.TabIndex = 0
        Me.bar.Text = "ProgressBarX1"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.btnAdd)
        Me.PanelEx3.Controls.Add(Me.cmbIndex)
        Me.PanelEx3.Controls.Add(Me.GroupBox1)
        Me.PanelEx3.Controls.Add(Me.LabelX7)
        Me.PanelEx3.Controls.Add(Me.dtpYmd)
        Me.PanelEx3.Controls.Add(Me.LabelX10)
        Me.PanelEx3.Controls.Add(Me.dtpSymd)
        Me.PanelEx3.Controls.Add(Me.LabelX9)
        Me.PanelEx3.Controls.Add(Me.dtpEymd)
        Me.PanelEx3.Controls.Add(Me.LabelX8)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 38)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1024, 100)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnAdd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Location = New System.Drawing.Point(939, 21)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 47)
        Me.btnAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnAdd.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01D)
        Me.btnAdd.SymbolSize = 14.0!
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "추가"
        '
        'cmbIndex
        '
        Me.cmbIndex.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbIndex.DisplayMember = "Text"
        Me.cmbIndex.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbIndex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIndex.FormattingEnabled = True
        Me.cmbIndex.ItemHeight = 16
        Me.cmbIndex.Location = New System.Drawing.Point(807, 22)
        Me.cmbIndex.Name = "cmbIndex"
        Me.cmbIndex.Size = New System.Drawing.Size(126, 22)
        Me.cmbIndex.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbIndex.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Controls.Add(Me.txtIbYmd)
        Me.GroupBox1.Controls.Add(Me.LabelX4)
        Me.GroupBox1.Controls.Add(Me.LabelX2)
        Me.GroupBox1.Controls.Add(Me.txtSuname)
        Me.GroupBox1.Controls.Add(Me.LabelX6)
        Me.GroupBox1.Controls.Add(Me.txtSymd)
        Me.GroupBox1.Controls.Add(Me.txtChart)
        Me.GroupBox1.Controls.Add(Me.LabelX3)
        Me.GroupBox1.Controls.Add(Me.txtEymd)
        Me.GroupBox1.Controls.Add(Me.LabelX5)
        Me.GroupBox1.Controls.Add(Me.txtSex)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(496, 72)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "환자정보"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(6, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(65, 21)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "차트번호"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtIbYmd
        '
        '
        '
        '
        Me.txtIbYmd.Border.Class = "TextBoxBorder"
        Me.txtIbYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbYmd.Location = New System.Drawing.Point(77, 44)
        Me.txtIbYmd.Name = "txtIbYmd"
        Me.txtIbYmd.PreventEnterBeep = True
        Me.txtIbYmd.ReadOnly = True
        Me.txtIbYmd.Size = New System.Drawing.Size(84, 21)
        Me.txtIbYmd.TabIndex = 0
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(167, 44)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(65, 21)
        Me.LabelX4.TabIndex = 6
        Me.LabelX4.Text = "시작일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(328, 20)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(65, 21)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "성/나이"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(238, 20)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(84, 21)
        Me.txtSuname.TabIndex = 0
        '
        'LabelX6
        '
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(6, 44)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(65, 21)
        Me.LabelX6.TabIndex = 10
        Me.LabelX6.Text = "입원일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSymd
        '
        '
        '
        '
        Me.txtSymd.Border.Class = "TextBoxBorder"
        Me.txtSymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSymd.Location = New System.Drawing.Point(238, 44)
        Me.txtSymd.Name = "txtSymd"
        Me.txtSymd.PreventEnterBeep = True
        Me.txtSymd.ReadOnly = True
        Me.txtSymd.Size = New System.Drawing.Size(84, 21)
        Me.txtSymd.TabIndex = 0
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(77, 20)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(84, 21)
        Me.txtChart.TabIndex = 0
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(167, 20)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(65, 21)
        Me.LabelX3.TabIndex = 4
        Me.LabelX3.Text = "수진자명"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEymd
        '
        '
        '
        '
        Me.txtEymd.Border.Class = "TextBoxBorder"
        Me.txtEymd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEymd.Location = New System.Drawing.Point(399, 44)
        Me.txtEymd.Name = "txtEymd"
        Me.txtEymd.PreventEnterBeep = True
        Me.txtEymd.ReadOnly = True
        Me.txtEymd.Size = New System.Drawing.Size(84, 21)
        Me.txtEymd.TabIndex = 0
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(328, 44)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(65, 21)
        Me.LabelX5.TabIndex = 8
        Me.LabelX5.Text = "종료일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Location = New System.Drawing.Point(399, 20)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(44, 21)
        Me.txtSex.TabIndex = 0
        '
        'LabelX7
        '
        Me.LabelX7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(533, 22)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(65, 21)
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "해당일자"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpYmd
        '
        Me.dtpYmd.AllowEmptyState = False
        Me.dtpYmd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.Enabled = False
        Me.dtpYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(604, 22)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(126, 21)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYmd.TabIndex = 1
        Me.dtpYmd.Value = New Date(2018, 7, 25, 16, 12, 29, 386)
        '
        'LabelX10
        '
        Me.LabelX10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(736, 22)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(65, 21)
        Me.LabelX10.TabIndex = 0
        Me.LabelX10.Text = "기간구분"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpSymd
        '
        Me.dtpSymd.AllowEmptyState = False
        Me.dtpSymd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dtpSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSymd.ButtonDropDown.Visible = True
        Me.dtpSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpSymd.IsPopupCalendarOpen = False
        Me.dtpSymd.Location = New System.Drawing.Point(604, 46)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSymd.Name = "dtpSymd"
        Me.dtpSymd.Size = New System.Drawing.Size(126, 21)
        Me.dtpSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpSymd.TabIndex = 2
        Me.dtpSymd.Value = New Date(2018, 7, 25, 16, 12, 59, 773)
        '
        'LabelX9
        '
        Me.LabelX9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(736, 46)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(65, 21)
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = "종료일자"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpEymd
        '
        Me.dtpEymd.AllowEmptyState = False
        Me.dtpEymd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dtpEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEymd.ButtonDropDown.Visible = True
        Me.dtpEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        '
        '
        '
        Me.dtpEymd.IsPopupCalendarOpen = False
        Me.dtpEymd.Location = New System.Drawing.Point(807, 46)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEymd.Name = "dtpEymd"
        Me.dtpEymd.Size = New System.Drawing.Size(126, 21)
        Me.dtpEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpEymd.TabIndex = 4
        Me.dtpEymd.Value = New Date(2018, 7, 25, 16, 13, 15, 163)
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(533, 46)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(65, 21)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "시작일자"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.sprListM)
        Me.PanelEx4.Controls.Add(Me.Splitter1)
        Me.PanelEx4.Controls.Add(Me.sprList)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 138)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1024, 473)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 3
        Me.PanelEx4.Text = "PanelEx4"
        '
        'sprListM
        '
        Me.sprListM.AccessibleDescription = "sprListM, Sheet1, Row 0, Column 0, "
        Me.sprListM.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprListM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprListM.FocusRenderer = FlatFocusIndicatorRenderer6
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprListM.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprListM.HorizontalScrollBar.Name = ""
        Me.sprListM.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprListM.HorizontalScrollBar.TabIndex = 52
        Me.sprListM.Location = New System.Drawing.Point(327, 0)
        Me.sprListM.Name = "sprListM"
        Me.sprListM.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprListM_Sheet1})
        Me.sprListM.Size = New System.Drawing.Size(697, 473)
        Me.sprListM.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprListM.TabIndex = 0
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprListM.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprListM.VerticalScrollBar.Name = ""
        Me.sprListM.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprListM.VerticalScrollBar.TabIndex = 53
        '
        'sprListM_Sheet1
        '
        Me.sprListM_Sheet1.Reset()
        Me.sprListM_Sheet1.SheetName = "Sheet1"
        '  Setting data source should be done after setting 'DataAutoCellTypes' and 'DataAutoHeadings' to false. 
        '  Setting data source to null before setting 'DataAutoCellTypes' and 'DataAutoHeadings' avoids headers from being overwritten.
        Me.sprListM_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprListM_Sheet1.ColumnCount = 50
        Me.sprListM_Sheet1.ColumnHeader.RowCount = 3
        Me.sprListM_Sheet1.RowCount = 1
        Me.sprListM_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprListM_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprListM_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "입원일자"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병실"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "마감" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일자"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "시작일자"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "종료일자"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예정일자"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "종류"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 12
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "케어금액약정"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = " "
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = " "
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 24).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "유형"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "참고사항"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 26).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "snbAuto"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "해당년월"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 28).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "주보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이름"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "주보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "연락처"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 30).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "부보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이름"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 31).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "부보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "연락처"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 32).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 32).Value = "월약정금액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 33).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 33).Value = "일약정금액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 34).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "월간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 35).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "일간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 36).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 36).Value = "케어" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "체크"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 37).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 37).Value = "월위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 38).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 38).Value = "일위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 39).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 39).Value = "월기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 40).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 40).Value = "일기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 41).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 41).Value = "전체비급여" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "추가금액"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 42).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 42).Value = "급여" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 43).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 43).Value = "비급여" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 44).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 44).Value = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 45).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 45).Value = "위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 46).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 46).Value = "기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 47).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 47).Value = "퇴원일자"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 48).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 48).Value = "퇴원시간"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 49).RowSpan = 3
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(0, 49).Value = "제외기간" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "본인부담합계"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(1, 12).ColumnSpan = 4
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "약정금액"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(1, 16).ColumnSpan = 4
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "미납금액"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(1, 20).ColumnSpan = 4
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "선할인금액"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 12).Value = "간병비"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 13).Value = "위생소모품"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 14).Value = "기타"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 15).Value = "합계"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 16).Value = "간병비"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 17).Value = "위생소모품"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 18).Value = "기타"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 19).Value = "합계"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 20).Value = "간병비"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 21).Value = "위생소모품"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 22).Value = "기타"
        Me.sprListM_Sheet1.ColumnHeader.Cells.Get(2, 23).Value = "합계"
        Me.sprListM_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprListM_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprListM_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(0).Locked = False
        Me.sprListM_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprListM_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(1).Locked = True
        Me.sprListM_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprListM_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprListM_Sheet1.Columns.Get(2).Locked = True
        Me.sprListM_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprListM_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(3).Locked = True
        Me.sprListM_Sheet1.Columns.Get(3).Tag = "성"
        Me.sprListM_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprListM_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(4).Locked = True
        Me.sprListM_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprListM_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(4).Width = 32.0!
        Me.sprListM_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(5).Locked = True
        Me.sprListM_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.sprListM_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(6).Locked = True
        Me.sprListM_Sheet1.Columns.Get(6).Tag = "병실"
        Me.sprListM_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(6).Width = 90.0!
        Me.sprListM_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(7).Locked = True
        Me.sprListM_Sheet1.Columns.Get(7).Tag = "마감일자"
        Me.sprListM_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(7).Width = 35.0!
        Me.sprListM_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(8).Locked = True
        Me.sprListM_Sheet1.Columns.Get(8).Tag = "시작일자"
        Me.sprListM_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(9).Locked = True
        Me.sprListM_Sheet1.Columns.Get(9).Tag = "종료일자"
        Me.sprListM_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(10).Locked = True
        Me.sprListM_Sheet1.Columns.Get(10).Tag = "수납예정일자"
        Me.sprListM_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(11).Border = ComplexBorder1
        Me.sprListM_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(11).Locked = True
        Me.sprListM_Sheet1.Columns.Get(11).Tag = "수납종류"
        Me.sprListM_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(11).Width = 40.0!
        Me.sprListM_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(12).Label = "간병비"
        Me.sprListM_Sheet1.Columns.Get(12).Locked = True
        Me.sprListM_Sheet1.Columns.Get(12).Tag = "간병비(약정)"
        Me.sprListM_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(13).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(13).Label = "위생소모품"
        Me.sprListM_Sheet1.Columns.Get(13).Locked = True
        Me.sprListM_Sheet1.Columns.Get(13).Tag = "기저귀(약정)"
        Me.sprListM_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(14).Label = "기타"
        Me.sprListM_Sheet1.Columns.Get(14).Locked = True
        Me.sprListM_Sheet1.Columns.Get(14).Tag = "기타(약정)"
        Me.sprListM_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(15).Label = "합계"
        Me.sprListM_Sheet1.Columns.Get(15).Locked = True
        Me.sprListM_Sheet1.Columns.Get(15).Tag = "합계(약정)"
        Me.sprListM_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(16).Label = "간병비"
        Me.sprListM_Sheet1.Columns.Get(16).Locked = True
        Me.sprListM_Sheet1.Columns.Get(16).Tag = "간병비(미납)"
        Me.sprListM_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(17).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(17).Label = "위생소모품"
        Me.sprListM_Sheet1.Columns.Get(17).Locked = True
        Me.sprListM_Sheet1.Columns.Get(17).Tag = "기저귀(미납)"
        Me.sprListM_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(18).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(18).Label = "기타"
        Me.sprListM_Sheet1.Columns.Get(18).Locked = True
        Me.sprListM_Sheet1.Columns.Get(18).Tag = "기타(미납)"
        Me.sprListM_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(18).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(19).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(19).Label = "합계"
        Me.sprListM_Sheet1.Columns.Get(19).Locked = True
        Me.sprListM_Sheet1.Columns.Get(19).Tag = "합계(미납)"
        Me.sprListM_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(19).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(20).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(20).Label = "간병비"
        Me.sprListM_Sheet1.Columns.Get(20).Locked = True
        Me.sprListM_Sheet1.Columns.Get(20).Tag = "간병비(선할인)"
        Me.sprListM_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(20).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(21).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(21).Label = "위생소모품"
        Me.sprListM_Sheet1.Columns.Get(21).Locked = True
        Me.sprListM_Sheet1.Columns.Get(21).Tag = "기저귀(선할인)"
        Me.sprListM_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(21).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(22).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(22).Label = "기타"
        Me.sprListM_Sheet1.Columns.Get(22).Locked = True
        Me.sprListM_Sheet1.Columns.Get(22).Tag = "기타(선할인)"
        Me.sprListM_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(22).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(23).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprListM_Sheet1.Columns.Get(23).Border = ComplexBorder2
        Me.sprListM_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(23).Label = "합계"
        Me.sprListM_Sheet1.Columns.Get(23).Locked = True
        Me.sprListM_Sheet1.Columns.Get(23).Tag = "합계(선할인)"
        Me.sprListM_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(23).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(24).Locked = True
        Me.sprListM_Sheet1.Columns.Get(24).Tag = "유형"
        Me.sprListM_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(24).Width = 38.0!
        Me.sprListM_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprListM_Sheet1.Columns.Get(25).Locked = True
        Me.sprListM_Sheet1.Columns.Get(25).Tag = "참고사항"
        Me.sprListM_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(25).Width = 124.0!
        Me.sprListM_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(26).Locked = True
        Me.sprListM_Sheet1.Columns.Get(26).Tag = "snbAuto"
        Me.sprListM_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(26).Width = 53.0!
        Me.sprListM_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(27).Locked = True
        Me.sprListM_Sheet1.Columns.Get(27).Tag = "해당년월"
        Me.sprListM_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprListM_Sheet1.Columns.Get(28).Locked = True
        Me.sprListM_Sheet1.Columns.Get(28).Tag = "주보호자이름"
        Me.sprListM_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprListM_Sheet1.Columns.Get(29).Locked = True
        Me.sprListM_Sheet1.Columns.Get(29).Tag = "주보호자연락처"
        Me.sprListM_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprListM_Sheet1.Columns.Get(30).Locked = True
        Me.sprListM_Sheet1.Columns.Get(30).Tag = "부보호자이름"
        Me.sprListM_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprListM_Sheet1.Columns.Get(31).Locked = True
        Me.sprListM_Sheet1.Columns.Get(31).Tag = "부보호자연락처"
        Me.sprListM_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(32).Locked = True
        Me.sprListM_Sheet1.Columns.Get(32).Tag = "월약정금액(기본)"
        Me.sprListM_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(32).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(33).Locked = True
        Me.sprListM_Sheet1.Columns.Get(33).Tag = "일약정금액(기본)"
        Me.sprListM_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(33).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(34).Locked = True
        Me.sprListM_Sheet1.Columns.Get(34).Tag = "월간병비(기본)"
        Me.sprListM_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(34).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(35).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(35).Locked = True
        Me.sprListM_Sheet1.Columns.Get(35).Tag = "일간병비(기본)"
        Me.sprListM_Sheet1.Columns.Get(35).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(35).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(36).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(36).Locked = True
        Me.sprListM_Sheet1.Columns.Get(36).Tag = "케어체크"
        Me.sprListM_Sheet1.Columns.Get(36).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(36).Width = 31.0!
        Me.sprListM_Sheet1.Columns.Get(37).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(37).Locked = True
        Me.sprListM_Sheet1.Columns.Get(37).Tag = "월기저귀(기본)"
        Me.sprListM_Sheet1.Columns.Get(37).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(37).Width = 78.0!
        Me.sprListM_Sheet1.Columns.Get(38).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(38).Locked = True
        Me.sprListM_Sheet1.Columns.Get(38).Tag = "일기저귀(기본)"
        Me.sprListM_Sheet1.Columns.Get(38).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(38).Width = 78.0!
        Me.sprListM_Sheet1.Columns.Get(39).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(39).Locked = True
        Me.sprListM_Sheet1.Columns.Get(39).Tag = "월기타(기본)"
        Me.sprListM_Sheet1.Columns.Get(39).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(39).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(40).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(40).Locked = True
        Me.sprListM_Sheet1.Columns.Get(40).Tag = "일기타(기본)"
        Me.sprListM_Sheet1.Columns.Get(40).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(40).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(41).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(41).Locked = True
        Me.sprListM_Sheet1.Columns.Get(41).Tag = "전체비급여추가금액"
        Me.sprListM_Sheet1.Columns.Get(41).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(41).Width = 70.0!
        Me.sprListM_Sheet1.Columns.Get(42).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(42).Locked = True
        Me.sprListM_Sheet1.Columns.Get(42).Tag = "급여할인율"
        Me.sprListM_Sheet1.Columns.Get(42).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(43).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(43).Locked = True
        Me.sprListM_Sheet1.Columns.Get(43).Tag = "비급여할인율"
        Me.sprListM_Sheet1.Columns.Get(43).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(44).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(44).Locked = True
        Me.sprListM_Sheet1.Columns.Get(44).Tag = "간병비할인율"
        Me.sprListM_Sheet1.Columns.Get(44).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(45).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(45).Locked = True
        Me.sprListM_Sheet1.Columns.Get(45).Tag = "기저귀할인율"
        Me.sprListM_Sheet1.Columns.Get(45).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(45).Width = 66.0!
        Me.sprListM_Sheet1.Columns.Get(46).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(46).Locked = True
        Me.sprListM_Sheet1.Columns.Get(46).Tag = "기타할인율"
        Me.sprListM_Sheet1.Columns.Get(46).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(47).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(47).Locked = True
        Me.sprListM_Sheet1.Columns.Get(47).Tag = "퇴원일자"
        Me.sprListM_Sheet1.Columns.Get(47).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(48).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(48).Locked = True
        Me.sprListM_Sheet1.Columns.Get(48).Tag = "퇴원시간"
        Me.sprListM_Sheet1.Columns.Get(48).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(49).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprListM_Sheet1.Columns.Get(49).Locked = True
        Me.sprListM_Sheet1.Columns.Get(49).Tag = "제외기간본인부담합계"
        Me.sprListM_Sheet1.Columns.Get(49).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprListM_Sheet1.Columns.Get(49).Width = 79.0!
        Me.sprListM_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprListM_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprListM_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprListM_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprListM_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprListM_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprListM_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprListM_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprListM_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(324, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 473)
        Me.Splitter1.TabIndex = 0
        Me.Splitter1.TabStop = False
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer6
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBar.TabIndex = 45
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(324, 473)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 0
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprList.VerticalScrollBar.TabIndex = 46
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '  Setting data source should be done after setting 'DataAutoCellTypes' and 'DataAutoHeadings' to false. 
        '  Setting data source to null before setting 'DataAutoCellTypes' and 'DataAutoHeadings' avoids headers from being overwritten.
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 30
        Me.sprList_Sheet1.ColumnHeader.RowCount = 2
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "해당월"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "시작일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "종료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "종류"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "진료비"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "케어금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).ColumnSpan = 18
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "계산내역"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "snbAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "미납금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "진료금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "미납금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "간병비"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "기저귀"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "기타"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "요양비용총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "청구액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "본인부담금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "비급여금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "장애인기금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "지원금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "산전지원금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "산전지원비급여"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "대불금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "대불금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "상한초과금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "보험100/100총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "보훈진료비총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 24).Value = "보훈청구액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 25).Value = "보훈100/100총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 26).Value = "보훈비급여총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 27).Value = "약제상한차액총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 28).Value = "과세여부"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "해당월"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "시작일자"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "종료일자"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "수납종류"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(5).Label = "미납금액"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "미납금액(진료)"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(6).Label = "진료금액"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "진료금액(진료)"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(7).Label = "미납금액"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "미납금액(케어)"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(8).Label = "간병비"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "간병비(케어)"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(9).Label = "기저귀"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "기저귀(케어)"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(10).Label = "기타"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "기타(케어)"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(11).Label = "요양비용총액"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "요양비용총액"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(12).Label = "청구액"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "청구액"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(13).Label = "본인부담금"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Tag = "본인부담금"
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(14).Label = "비급여금액"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "비급여금액"
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(15).Label = "장애인기금"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Tag = "장애인기금"
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(16).Label = "지원금액"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Tag = "지원금액"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(17).Label = "산전지원금"
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Tag = "산전지원금"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(18).Label = "산전지원비급여"
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).Tag = "산전지원비급여"
        Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(18).Width = 92.0!
        Me.sprList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(19).Label = "대불금"
        Me.sprList_Sheet1.Columns.Get(19).Locked = True
        Me.sprList_Sheet1.Columns.Get(19).Tag = "대불금"
        Me.sprList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(19).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(20).Label = "대불금"
        Me.sprList_Sheet1.Columns.Get(20).Locked = True
        Me.sprList_Sheet1.Columns.Get(20).Tag = "대불금"
        Me.sprList_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(20).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(21).Label = "상한초과금"
        Me.sprList_Sheet1.Columns.Get(21).Locked = True
        Me.sprList_Sheet1.Columns.Get(21).Tag = "상한초과금"
        Me.sprList_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(21).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(22).Label = "보험100/100총액"
        Me.sprList_Sheet1.Columns.Get(22).Locked = True
        Me.sprList_Sheet1.Columns.Get(22).Tag = "보험100/100총액"
        Me.sprList_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(22).Width = 98.0!
        Me.sprList_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(23).Label = "보훈진료비총액"
        Me.sprList_Sheet1.Columns.Get(23).Locked = True
        Me.sprList_Sheet1.Columns.Get(23).Tag = "보훈진료비총액"
        Me.sprList_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(23).Width = 98.0!
        Me.sprList_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(24).Label = "보훈청구액"
        Me.sprList_Sheet1.Columns.Get(24).Locked = True
        Me.sprList_Sheet1.Columns.Get(24).Tag = "보훈청구액"
        Me.sprList_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(24).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(25).Label = "보훈100/100총액"
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).Tag = "보훈100/100총액"
        Me.sprList_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(25).Width = 98.0!
        Me.sprList_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(26).Label = "보훈비급여총액"
        Me.sprList_Sheet1.Columns.Get(26).Locked = True
        Me.sprList_Sheet1.Columns.Get(26).Tag = "보훈비급여총액"
        Me.sprList_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(26).Width = 98.0!
        Me.sprList_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(27).Label = "약제상한차액총액"
        Me.sprList_Sheet1.Columns.Get(27).Locked = True
        Me.sprList_Sheet1.Columns.Get(27).Tag = "약제상한차액총액"
        Me.sprList_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(27).Width = 103.0!
        Me.sprList_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(28).Label = "과세여부"
        Me.sprList_Sheet1.Columns.Get(28).Locked = True
        Me.sprList_Sheet1.Columns.Get(28).Tag = "과세여부"
        Me.sprList_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(29).Locked = True
        Me.sprList_Sheet1.Columns.Get(29).Tag = "snbAuto"
        Me.sprList_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmCareBatchChartCalculate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 632)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareBatchChartCalculate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "입원환자-환자별계산"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpEymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.sprListM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprListM_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbIndex As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtIbYmd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSymd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtEymd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprListM As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprListM_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ChkReCalculate As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
