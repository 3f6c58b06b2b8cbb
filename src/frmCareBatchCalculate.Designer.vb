<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareBatchCalculate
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareBatchCalculate))
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.chkYear = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnCanCel = New DevComponents.DotNetBar.ButtonX()
        Me.btnCalculate = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.pnlTop2 = New DevComponents.DotNetBar.PanelEx()
        Me.chkUnkonwn = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbVender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.DatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkInitial = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkReCalculate = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTewon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ProgressBar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.계산내역수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.환자별계산 = New System.Windows.Forms.ToolStripMenuItem()
        Me.간병비계산취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.환자별내역 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.전체체크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체체크취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Separator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.선택체크 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택체크취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlTop.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlTop2.SuspendLayout()
        CType(Me.DatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlTop.Controls.Add(Me.chkYear)
        Me.pnlTop.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnlTop.Controls.Add(Me.lbSub)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(1309, 38)
        Me.pnlTop.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTop.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlTop.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.TabIndex = 0
        '
        'chkYear
        '
        Me.chkYear.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkYear.AutoSize = True
        Me.chkYear.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkYear.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkYear.Location = New System.Drawing.Point(204, 10)
        Me.chkYear.Name = "chkYear"
        Me.chkYear.Size = New System.Drawing.Size(161, 18)
        Me.chkYear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkYear.TabIndex = 1
        Me.chkYear.Text = "해당년전체(현재월까지)"
        Me.chkYear.TextColor = System.Drawing.Color.Blue
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCanCel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCalculate)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSearch)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(928, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(381, 38)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnExit.Location = New System.Drawing.Point(298, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Padding = New System.Windows.Forms.Padding(3)
        Me.btnExit.Size = New System.Drawing.Size(83, 38)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnCanCel
        '
        Me.btnCanCel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCanCel.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCanCel.Location = New System.Drawing.Point(215, 0)
        Me.btnCanCel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCanCel.Name = "btnCanCel"
        Me.btnCanCel.Padding = New System.Windows.Forms.Padding(3)
        Me.btnCanCel.Size = New System.Drawing.Size(83, 38)
        Me.btnCanCel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCanCel.Symbol = ChrW(&HF01E)
        Me.btnCanCel.SymbolSize = 14.0!
        Me.btnCanCel.TabIndex = 0
        Me.btnCanCel.Text = "취소"
        Me.btnCanCel.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnCalculate
        '
        Me.btnCalculate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCalculate.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnCalculate.Location = New System.Drawing.Point(132, 0)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Padding = New System.Windows.Forms.Padding(3)
        Me.btnCalculate.Size = New System.Drawing.Size(83, 38)
        Me.btnCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCalculate.Symbol = ChrW(&HF1C9)
        Me.btnCalculate.SymbolSize = 14.0!
        Me.btnCalculate.TabIndex = 0
        Me.btnCalculate.Text = "일괄계산"
        Me.btnCalculate.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.btnSearch.Location = New System.Drawing.Point(49, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Padding = New System.Windows.Forms.Padding(3)
        Me.btnSearch.Size = New System.Drawing.Size(83, 38)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF01D)
        Me.btnSearch.SymbolSize = 14.0!
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "조회"
        Me.btnSearch.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'lbSub
        '
        Me.lbSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSub.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbSub.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbSub.Location = New System.Drawing.Point(0, 0)
        Me.lbSub.Name = "lbSub"
        Me.lbSub.Size = New System.Drawing.Size(184, 38)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "입원환자 일괄계산"
        Me.lbSub.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnlTop2
        '
        Me.pnlTop2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlTop2.Controls.Add(Me.chkUnkonwn)
        Me.pnlTop2.Controls.Add(Me.cmbVender)
        Me.pnlTop2.Controls.Add(Me.Label1)
        Me.pnlTop2.Controls.Add(Me.txtChart)
        Me.pnlTop2.Controls.Add(Me.LabelX3)
        Me.pnlTop2.Controls.Add(Me.LabelX2)
        Me.pnlTop2.Controls.Add(Me.DatePicker)
        Me.pnlTop2.Controls.Add(Me.chkInitial)
        Me.pnlTop2.Controls.Add(Me.chkAll)
        Me.pnlTop2.Controls.Add(Me.chkReCalculate)
        Me.pnlTop2.Controls.Add(Me.chkTewon)
        Me.pnlTop2.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop2.Location = New System.Drawing.Point(0, 38)
        Me.pnlTop2.Name = "pnlTop2"
        Me.pnlTop2.Size = New System.Drawing.Size(1309, 35)
        Me.pnlTop2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlTop2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlTop2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlTop2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlTop2.Style.GradientAngle = 90
        Me.pnlTop2.TabIndex = 1
        '
        'chkUnkonwn
        '
        Me.chkUnkonwn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUnkonwn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUnkonwn.Location = New System.Drawing.Point(960, 6)
        Me.chkUnkonwn.Name = "chkUnkonwn"
        Me.chkUnkonwn.Size = New System.Drawing.Size(89, 23)
        Me.chkUnkonwn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkUnkonwn.TabIndex = 7
        Me.chkUnkonwn.Text = "미등록포함"
        '
        'cmbVender
        '
        Me.cmbVender.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbVender.DisplayMember = "Text"
        Me.cmbVender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbVender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVender.DropDownWidth = 200
        Me.cmbVender.FormattingEnabled = True
        Me.cmbVender.ItemHeight = 16
        Me.cmbVender.Location = New System.Drawing.Point(794, 7)
        Me.cmbVender.Name = "cmbVender"
        Me.cmbVender.Size = New System.Drawing.Size(160, 22)
        Me.cmbVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbVender.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(749, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        '
        'txtChart
        '
        Me.txtChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(1124, 7)
        Me.txtChart.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(177, 21)
        Me.txtChart.TabIndex = 8
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtChart.WatermarkText = "전체 조회"
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(1054, 8)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(64, 21)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "차트번호"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(8, 8)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(3, 9, 3, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(55, 21)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "마감일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'DatePicker
        '
        Me.DatePicker.AllowEmptyState = False
        Me.DatePicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.DatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DatePicker.ButtonDropDown.Visible = True
        Me.DatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.DatePicker.IsPopupCalendarOpen = False
        Me.DatePicker.Location = New System.Drawing.Point(67, 7)
        Me.DatePicker.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        '
        '
        '
        Me.DatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DatePicker.MonthCalendar.TodayButtonVisible = True
        Me.DatePicker.Name = "DatePicker"
        Me.DatePicker.Size = New System.Drawing.Size(118, 21)
        Me.DatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DatePicker.TabIndex = 1
        Me.DatePicker.Value = New Date(2018, 7, 23, 15, 11, 56, 188)
        '
        'chkInitial
        '
        Me.chkInitial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInitial.AutoSize = True
        Me.chkInitial.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkInitial.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkInitial.Location = New System.Drawing.Point(396, 8)
        Me.chkInitial.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.chkInitial.Name = "chkInitial"
        Me.chkInitial.Size = New System.Drawing.Size(126, 18)
        Me.chkInitial.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkInitial.TabIndex = 5
        Me.chkInitial.Text = "초기미납등록환자"
        Me.chkInitial.TextColor = System.Drawing.Color.Blue
        '
        'chkAll
        '
        Me.chkAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAll.AutoSize = True
        Me.chkAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAll.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAll.Location = New System.Drawing.Point(191, 8)
        Me.chkAll.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.chkAll.Name = "chkAll"
        Me.chkAll.Size = New System.Drawing.Size(89, 18)
        Me.chkAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkAll.TabIndex = 2
        Me.chkAll.Text = "해당월전체"
        Me.chkAll.TextColor = System.Drawing.Color.Blue
        '
        'chkReCalculate
        '
        Me.chkReCalculate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkReCalculate.AutoSize = True
        Me.chkReCalculate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkReCalculate.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkReCalculate.Location = New System.Drawing.Point(526, 8)
        Me.chkReCalculate.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.chkReCalculate.Name = "chkReCalculate"
        Me.chkReCalculate.Size = New System.Drawing.Size(64, 18)
        Me.chkReCalculate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkReCalculate.TabIndex = 4
        Me.chkReCalculate.Text = "재계산"
        Me.chkReCalculate.TextColor = System.Drawing.Color.Red
        Me.chkReCalculate.Visible = False
        '
        'chkTewon
        '
        Me.chkTewon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkTewon.AutoSize = True
        Me.chkTewon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTewon.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTewon.Location = New System.Drawing.Point(286, 8)
        Me.chkTewon.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.chkTewon.Name = "chkTewon"
        Me.chkTewon.Size = New System.Drawing.Size(101, 18)
        Me.chkTewon.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkTewon.TabIndex = 3
        Me.chkTewon.Text = "당일퇴원환자"
        Me.chkTewon.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.sprList)
        Me.PanelEx4.Controls.Add(Me.ProgressBar)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 73)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1309, 653)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 2
        Me.PanelEx4.Text = "PanelEx4"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 8.75!)
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBar.TabIndex = 253
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1309, 633)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 2
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprList.VerticalScrollBar.TabIndex = 254
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 46
        Me.sprList_Sheet1.ColumnHeader.RowCount = 3
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "거래처"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "마감" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "시작일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "종료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예정일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "종류"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).ColumnSpan = 12
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "케어금액약정"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = " "
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = " "
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 26).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "참고사항"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "snbAuto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 28).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "해당년월"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "주보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이름"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 30).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "주보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "연락처"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 31).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "부보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "이름"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 32).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 32).Value = "부보호자" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "연락처"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 33).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 33).Value = "월간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 34).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "일간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 35).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "케어" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "체크"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 36).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 36).Value = "월위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 37).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 37).Value = "일위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 38).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 38).Value = "월기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 39).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 39).Value = "일기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(기본)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 40).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 40).Value = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 41).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 41).Value = "위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 42).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 42).Value = "기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 43).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 43).Value = "퇴원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 44).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 44).Value = "퇴원시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 45).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 45).Value = "환자정보" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "참고사항"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 13).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "약정금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 17).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "미납금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 21).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "선할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 13).Value = "간병비"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 14).Value = "위생소모품"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 15).Value = "기타"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 16).Value = "합계"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 17).Value = "간병비"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 18).Value = "위생소모품"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 19).Value = "기타"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 20).Value = "합계"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 21).Value = "간병비"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 22).Value = "위생소모품"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 23).Value = "기타"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 24).Value = "합계"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "c"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 19.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "거래처"
        Me.sprList_Sheet1.Columns.Get(2).Width = 110.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 32.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "마감일자"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "시작일자"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "종료일자"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "수납예정일자"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(12).Border = ComplexBorder1
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "수납종류"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(13).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(13).Label = "간병비"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Tag = "간병비(약정)"
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(14).Label = "위생소모품"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "기저귀(약정)"
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(15).Label = "기타"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Tag = "기타(약정)"
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(16).Label = "합계"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Tag = "합계(약정)"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(17).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(17).Label = "간병비"
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Tag = "간병비(미납)"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(18).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(18).Label = "위생소모품"
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).Tag = "기저귀(미납)"
        Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(18).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(19).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(19).Label = "기타"
        Me.sprList_Sheet1.Columns.Get(19).Locked = True
        Me.sprList_Sheet1.Columns.Get(19).Tag = "기타(미납)"
        Me.sprList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(19).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(20).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(20).Label = "합계"
        Me.sprList_Sheet1.Columns.Get(20).Locked = True
        Me.sprList_Sheet1.Columns.Get(20).Tag = "합계(미납)"
        Me.sprList_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(20).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(21).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(21).Label = "간병비"
        Me.sprList_Sheet1.Columns.Get(21).Locked = True
        Me.sprList_Sheet1.Columns.Get(21).Tag = "간병비(선할인)"
        Me.sprList_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(21).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(22).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(22).Label = "위생소모품"
        Me.sprList_Sheet1.Columns.Get(22).Locked = True
        Me.sprList_Sheet1.Columns.Get(22).Tag = "기저귀(선할인)"
        Me.sprList_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(22).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(23).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(23).Label = "기타"
        Me.sprList_Sheet1.Columns.Get(23).Locked = True
        Me.sprList_Sheet1.Columns.Get(23).Tag = "기타(선할인)"
        Me.sprList_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(23).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(24).BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(24).Border = ComplexBorder2
        Me.sprList_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(24).Label = "합계"
        Me.sprList_Sheet1.Columns.Get(24).Locked = True
        Me.sprList_Sheet1.Columns.Get(24).Tag = "합계(선할인)"
        Me.sprList_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(24).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(25).Width = 38.0!
        Me.sprList_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(26).Locked = True
        Me.sprList_Sheet1.Columns.Get(26).Tag = "참고사항"
        Me.sprList_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(26).Width = 124.0!
        Me.sprList_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(27).Locked = True
        Me.sprList_Sheet1.Columns.Get(27).Tag = "snbAuto"
        Me.sprList_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(27).Width = 53.0!
        Me.sprList_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(28).Locked = True
        Me.sprList_Sheet1.Columns.Get(28).Tag = "해당년월"
        Me.sprList_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(29).Locked = True
        Me.sprList_Sheet1.Columns.Get(29).Tag = "주보호자이름"
        Me.sprList_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(30).Locked = True
        Me.sprList_Sheet1.Columns.Get(30).Tag = "주보호자연락처"
        Me.sprList_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(31).Locked = True
        Me.sprList_Sheet1.Columns.Get(31).Tag = "부보호자이름"
        Me.sprList_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(32).Locked = True
        Me.sprList_Sheet1.Columns.Get(32).Tag = "부보호자연락처"
        Me.sprList_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(33).Locked = True
        Me.sprList_Sheet1.Columns.Get(33).Tag = "월간병비(기본)"
        Me.sprList_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(33).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(34).Locked = True
        Me.sprList_Sheet1.Columns.Get(34).Tag = "일간병비(기본)"
        Me.sprList_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(34).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(35).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(35).Locked = True
        Me.sprList_Sheet1.Columns.Get(35).Tag = "케어체크"
        Me.sprList_Sheet1.Columns.Get(35).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(35).Width = 31.0!
        Me.sprList_Sheet1.Columns.Get(36).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(36).Locked = True
        Me.sprList_Sheet1.Columns.Get(36).Tag = "월기저귀(기본)"
        Me.sprList_Sheet1.Columns.Get(36).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(36).Width = 78.0!
        Me.sprList_Sheet1.Columns.Get(37).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(37).Locked = True
        Me.sprList_Sheet1.Columns.Get(37).Tag = "일기저귀(기본)"
        Me.sprList_Sheet1.Columns.Get(37).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(37).Width = 78.0!
        Me.sprList_Sheet1.Columns.Get(38).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(38).Locked = True
        Me.sprList_Sheet1.Columns.Get(38).Tag = "월기타(기본)"
        Me.sprList_Sheet1.Columns.Get(38).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(38).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(39).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(39).Locked = True
        Me.sprList_Sheet1.Columns.Get(39).Tag = "일기타(기본)"
        Me.sprList_Sheet1.Columns.Get(39).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(39).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(40).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(40).Locked = True
        Me.sprList_Sheet1.Columns.Get(40).Tag = "간병비할인율"
        Me.sprList_Sheet1.Columns.Get(40).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(41).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(41).Locked = True
        Me.sprList_Sheet1.Columns.Get(41).Tag = "기저귀할인율"
        Me.sprList_Sheet1.Columns.Get(41).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(41).Width = 66.0!
        Me.sprList_Sheet1.Columns.Get(42).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(42).Locked = True
        Me.sprList_Sheet1.Columns.Get(42).Tag = "기타할인율"
        Me.sprList_Sheet1.Columns.Get(42).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(43).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(43).Locked = True
        Me.sprList_Sheet1.Columns.Get(43).Tag = "퇴원일자"
        Me.sprList_Sheet1.Columns.Get(43).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(44).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(44).Locked = True
        Me.sprList_Sheet1.Columns.Get(44).Tag = "퇴원시간"
        Me.sprList_Sheet1.Columns.Get(44).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.sprList_Sheet1.Columns.Get(45).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(45).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(45).Locked = True
        Me.sprList_Sheet1.Columns.Get(45).Tag = "환자정보참고사항"
        Me.sprList_Sheet1.Columns.Get(45).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(45).Width = 200.0!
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
        Me.sprList_Sheet1.Rows.Default.Height = 18.0!
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ProgressBar
        '
        Me.ProgressBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar.Location = New System.Drawing.Point(0, 633)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(1309, 20)
        Me.ProgressBar.TabIndex = 1
        Me.ProgressBar.TextVisible = True
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.계산내역수정, Me.환자별계산, Me.간병비계산취소ToolStripMenuItem, Me.환자별내역, Me.Separator2, Me.전체체크, Me.전체체크취소, Me.Separator3, Me.선택체크, Me.선택체크취소})
        Me.ContextMenu.Name = "ContextMenu"
        Me.ContextMenu.Size = New System.Drawing.Size(159, 192)
        '
        '계산내역수정
        '
        Me.계산내역수정.Name = "계산내역수정"
        Me.계산내역수정.Size = New System.Drawing.Size(158, 22)
        Me.계산내역수정.Text = "계산내역수정"
        '
        '환자별계산
        '
        Me.환자별계산.Name = "환자별계산"
        Me.환자별계산.Size = New System.Drawing.Size(158, 22)
        Me.환자별계산.Text = "환자별계산"
        Me.환자별계산.Visible = False
        '
        '간병비계산취소ToolStripMenuItem
        '
        Me.간병비계산취소ToolStripMenuItem.Name = "간병비계산취소ToolStripMenuItem"
        Me.간병비계산취소ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.간병비계산취소ToolStripMenuItem.Text = "간병비계산취소"
        '
        '환자별내역
        '
        Me.환자별내역.Name = "환자별내역"
        Me.환자별내역.Size = New System.Drawing.Size(158, 22)
        Me.환자별내역.Text = "환자별내역"
        '
        'Separator2
        '
        Me.Separator2.Name = "Separator2"
        Me.Separator2.Size = New System.Drawing.Size(155, 6)
        '
        '전체체크
        '
        Me.전체체크.Name = "전체체크"
        Me.전체체크.Size = New System.Drawing.Size(158, 22)
        Me.전체체크.Text = "전체체크"
        '
        '전체체크취소
        '
        Me.전체체크취소.Name = "전체체크취소"
        Me.전체체크취소.Size = New System.Drawing.Size(158, 22)
        Me.전체체크취소.Text = "전체체크취소"
        '
        'Separator3
        '
        Me.Separator3.Name = "Separator3"
        Me.Separator3.Size = New System.Drawing.Size(155, 6)
        '
        '선택체크
        '
        Me.선택체크.Name = "선택체크"
        Me.선택체크.Size = New System.Drawing.Size(158, 22)
        Me.선택체크.Text = "선택체크"
        '
        '선택체크취소
        '
        Me.선택체크취소.Name = "선택체크취소"
        Me.선택체크취소.Size = New System.Drawing.Size(158, 22)
        Me.선택체크취소.Text = "선택체크취소"
        '
        'frmCareBatchCalculate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1309, 726)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.pnlTop2)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareBatchCalculate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "입원환자 일괄계산"
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlTop2.ResumeLayout(False)
        Me.pnlTop2.PerformLayout()
        CType(Me.DatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents pnlTop2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnCanCel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCalculate As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkYear As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkInitial As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAll As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkReCalculate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkTewon As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 계산내역수정 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 환자별계산 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 전체체크 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 전체체크취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Separator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 선택체크 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 선택체크취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbVender As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkUnkonwn As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents 환자별내역 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ProgressBar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents 간병비계산취소ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
