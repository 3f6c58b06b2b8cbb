<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareBatchInitial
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
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CurrencyCellType4 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType5 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim CurrencyCellType6 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareBatchInitial))
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim FlatFocusIndicatorRenderer2 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.chkUnkonwn = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbVender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ProgressBarX1 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
        Me.sprInitial = New FarPoint.Win.Spread.FpSpread()
        Me.sprInitial_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlLeft = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.환자추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.pnl.SuspendLayout()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        CType(Me.sprInitial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInitial_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.PanelEx1.Controls.Add(Me.chkUnkonwn)
        Me.PanelEx1.Controls.Add(Me.cmbVender)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.Controls.Add(Me.pnl)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.lbSub)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1164, 38)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'chkUnkonwn
        '
        Me.chkUnkonwn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.chkUnkonwn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUnkonwn.Location = New System.Drawing.Point(541, 7)
        Me.chkUnkonwn.Name = "chkUnkonwn"
        Me.chkUnkonwn.Size = New System.Drawing.Size(89, 23)
        Me.chkUnkonwn.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.chkUnkonwn.TabIndex = 2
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
        Me.cmbVender.Location = New System.Drawing.Point(379, 8)
        Me.cmbVender.Name = "cmbVender"
        Me.cmbVender.Size = New System.Drawing.Size(158, 22)
        Me.cmbVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.cmbVender.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(334, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        '
        'pnl
        '
        Me.pnl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl.Controls.Add(Me.LabelX2)
        Me.pnl.Controls.Add(Me.dtpYmd)
        Me.pnl.Location = New System.Drawing.Point(641, 5)
        Me.pnl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(188, 29)
        Me.pnl.TabIndex = 3
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 6)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 18)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "등록일자"
        '
        'dtpYmd
        '
        Me.dtpYmd.AllowEmptyState = False
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(65, 4)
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
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(116, 21)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.dtpYmd.TabIndex = 1
        Me.dtpYmd.TabStop = False
        Me.dtpYmd.Value = New Date(2018, 7, 31, 17, 5, 14, 764)
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExcel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSave)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(833, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(331, 38)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(251, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 38)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnExcel
        '
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExcel.Location = New System.Drawing.Point(171, 0)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(80, 38)
        Me.btnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.btnExcel.Symbol = ChrW(&HF1C3)
        Me.btnExcel.SymbolSize = 14.0!
        Me.btnExcel.TabIndex = 0
        Me.btnExcel.Text = "엑셀"
        Me.btnExcel.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.Location = New System.Drawing.Point(91, 0)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 38)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.btnPrint.Symbol = "59565"
        Me.btnPrint.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnPrint.SymbolSize = 14.0!
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "출력"
        Me.btnPrint.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(11, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 38)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 14.0!
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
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
        Me.lbSub.Size = New System.Drawing.Size(201, 38)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "초기 미납 금액 등록"
        Me.lbSub.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.PanelEx2.Controls.Add(Me.ProgressBarX1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx2.Location = New System.Drawing.Point(0, 654)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1164, 22)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        '
        'ProgressBarX1
        '
        '
        '
        '
        Me.ProgressBarX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressBarX1.Location = New System.Drawing.Point(0, 0)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(1164, 22)
        Me.ProgressBarX1.TabIndex = 0
        Me.ProgressBarX1.Text = "ProgressBarX1"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.PanelEx3.Controls.Add(Me.pnlRight)
        Me.PanelEx3.Controls.Add(Me.Splitter1)
        Me.PanelEx3.Controls.Add(Me.pnlLeft)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 38)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1164, 616)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
        Me.PanelEx3.Text = "PanelEx3"
        '
        'pnlRight
        '
        Me.pnlRight.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.pnlRight.Controls.Add(Me.sprInitial)
        Me.pnlRight.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(319, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(845, 616)
        Me.pnlRight.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlRight.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlRight.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlRight.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRight.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRight.Style.GradientAngle = 90
        Me.pnlRight.TabIndex = 3
        Me.pnlRight.Text = "PanelEx5"
        '
        'sprInitial
        '
        Me.sprInitial.AccessibleDescription = "sprInitial, Sheet1, Row 0, Column 0, "
        Me.sprInitial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprInitial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInitial.EditModeReplace = True
        Me.sprInitial.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprInitial.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInitial.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInitial.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprInitial.HorizontalScrollBar.TabIndex = 161
        Me.sprInitial.Location = New System.Drawing.Point(0, 0)
        Me.sprInitial.Name = "sprInitial"
        Me.sprInitial.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInitial_Sheet1})
        Me.sprInitial.Size = New System.Drawing.Size(845, 616)
        Me.sprInitial.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprInitial.TabIndex = 0
        Me.sprInitial.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInitial.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInitial.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprInitial.VerticalScrollBar.TabIndex = 162
        '
        'sprInitial_Sheet1
        '
        Me.sprInitial_Sheet1.Reset()
        Me.sprInitial_Sheet1.SheetName = "Sheet1"
        Me.sprInitial_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInitial_Sheet1.ColumnCount = 33
        Me.sprInitial_Sheet1.RowCount = 1
        Me.sprInitial_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprInitial_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprInitial_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "거래처"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "입원일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "등록일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "간병비"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "위생소모품"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "기타금액"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "시작일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "종료일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "itAuto"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "사업"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "외/입"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "유형"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "진찰"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "마감" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "병실"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "snbAuto"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "일수"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "케어" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "체크"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "수납일자"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "위생소모품"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "기타금액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "미납금액"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "미납금액"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "미납금액"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "종별"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "해당월"
        Me.sprInitial_Sheet1.ColumnHeader.Cells.Get(0, 32).Value = "거래처"
        Me.sprInitial_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprInitial_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.ColumnHeader.Rows.Get(0).Height = 30.0!
        Me.sprInitial_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprInitial_Sheet1.Columns.Get(0).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprInitial_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(0).Width = 65.0!
        Me.sprInitial_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInitial_Sheet1.Columns.Get(1).Label = "거래처"
        Me.sprInitial_Sheet1.Columns.Get(1).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(1).Tag = "거래처명"
        Me.sprInitial_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprInitial_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInitial_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprInitial_Sheet1.Columns.Get(2).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprInitial_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprInitial_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(3).Label = "성"
        Me.sprInitial_Sheet1.Columns.Get(3).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(3).Tag = "성"
        Me.sprInitial_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprInitial_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(4).Label = "나이"
        Me.sprInitial_Sheet1.Columns.Get(4).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(4).Tag = "나이"
        Me.sprInitial_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprInitial_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(5).Label = "입원일자"
        Me.sprInitial_Sheet1.Columns.Get(5).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.sprInitial_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(6).Label = "등록일자"
        Me.sprInitial_Sheet1.Columns.Get(6).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(6).Tag = "등록일자"
        Me.sprInitial_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        CurrencyCellType4.Separator = ","
        CurrencyCellType4.ShowCurrencySymbol = False
        CurrencyCellType4.ShowSeparator = True
        Me.sprInitial_Sheet1.Columns.Get(7).CellType = CurrencyCellType4
        Me.sprInitial_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(7).Label = "간병비"
        Me.sprInitial_Sheet1.Columns.Get(7).Locked = False
        Me.sprInitial_Sheet1.Columns.Get(7).Tag = "간병비"
        Me.sprInitial_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        CurrencyCellType5.Separator = ","
        CurrencyCellType5.ShowCurrencySymbol = False
        CurrencyCellType5.ShowSeparator = True
        Me.sprInitial_Sheet1.Columns.Get(8).CellType = CurrencyCellType5
        Me.sprInitial_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(8).Label = "위생소모품"
        Me.sprInitial_Sheet1.Columns.Get(8).Locked = False
        Me.sprInitial_Sheet1.Columns.Get(8).Tag = "기저귀"
        Me.sprInitial_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        CurrencyCellType6.DecimalPlaces = 0
        CurrencyCellType6.Separator = ","
        CurrencyCellType6.ShowCurrencySymbol = False
        CurrencyCellType6.ShowSeparator = True
        Me.sprInitial_Sheet1.Columns.Get(9).CellType = CurrencyCellType6
        Me.sprInitial_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(9).Label = "기타금액"
        Me.sprInitial_Sheet1.Columns.Get(9).Locked = False
        Me.sprInitial_Sheet1.Columns.Get(9).Tag = "기타금액"
        Me.sprInitial_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.MinimumDate = New Date(2001, 1, 1, 0, 0, 0, 0)
        DateTimeCellType1.TimeDefault = New Date(2020, 2, 19, 11, 59, 12, 0)
        Me.sprInitial_Sheet1.Columns.Get(10).CellType = DateTimeCellType1
        Me.sprInitial_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(10).Label = "시작일자"
        Me.sprInitial_Sheet1.Columns.Get(10).Locked = False
        Me.sprInitial_Sheet1.Columns.Get(10).Tag = "시작일자"
        Me.sprInitial_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.MinimumDate = New Date(2001, 1, 1, 0, 0, 0, 0)
        DateTimeCellType2.TimeDefault = New Date(2020, 2, 19, 11, 59, 12, 0)
        Me.sprInitial_Sheet1.Columns.Get(11).CellType = DateTimeCellType2
        Me.sprInitial_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(11).Label = "종료일자"
        Me.sprInitial_Sheet1.Columns.Get(11).Locked = False
        Me.sprInitial_Sheet1.Columns.Get(11).Tag = "종료일자"
        Me.sprInitial_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(11).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(12).Label = "itAuto"
        Me.sprInitial_Sheet1.Columns.Get(12).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(12).Tag = "itAuto"
        Me.sprInitial_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(12).Width = 41.0!
        Me.sprInitial_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(13).Label = "사업"
        Me.sprInitial_Sheet1.Columns.Get(13).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(13).Tag = "사업"
        Me.sprInitial_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(13).Width = 35.0!
        Me.sprInitial_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(14).Label = "외/입"
        Me.sprInitial_Sheet1.Columns.Get(14).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(14).Tag = "외/입"
        Me.sprInitial_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(14).Width = 40.0!
        Me.sprInitial_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(15).Label = "유형"
        Me.sprInitial_Sheet1.Columns.Get(15).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(15).Tag = "유형"
        Me.sprInitial_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(15).Width = 40.0!
        Me.sprInitial_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(16).Label = "진찰"
        Me.sprInitial_Sheet1.Columns.Get(16).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(16).Tag = "진찰"
        Me.sprInitial_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(16).Width = 40.0!
        Me.sprInitial_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(17).Label = "마감" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일자"
        Me.sprInitial_Sheet1.Columns.Get(17).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(17).Tag = "마감일자"
        Me.sprInitial_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(17).Width = 40.0!
        Me.sprInitial_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(18).Label = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "일자"
        Me.sprInitial_Sheet1.Columns.Get(18).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(18).Tag = "수납일자"
        Me.sprInitial_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(18).Width = 40.0!
        Me.sprInitial_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(19).Label = "병실"
        Me.sprInitial_Sheet1.Columns.Get(19).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(19).Tag = "병실"
        Me.sprInitial_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(19).Width = 85.0!
        Me.sprInitial_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(20).Label = "snbAuto"
        Me.sprInitial_Sheet1.Columns.Get(20).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(20).Tag = "snbAuto"
        Me.sprInitial_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(20).Width = 55.0!
        Me.sprInitial_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(21).Label = "일수"
        Me.sprInitial_Sheet1.Columns.Get(21).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(21).Tag = "일수"
        Me.sprInitial_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(21).Width = 35.0!
        Me.sprInitial_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(22).Label = "케어" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "체크"
        Me.sprInitial_Sheet1.Columns.Get(22).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(22).Tag = "케어체크"
        Me.sprInitial_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(22).Width = 35.0!
        Me.sprInitial_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(23).Label = "수납일자"
        Me.sprInitial_Sheet1.Columns.Get(23).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(23).Tag = "수납일자(등록)"
        Me.sprInitial_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(23).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(24).Label = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprInitial_Sheet1.Columns.Get(24).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(24).Tag = "간병비(등록)"
        Me.sprInitial_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(24).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(25).Label = "위생소모품"
        Me.sprInitial_Sheet1.Columns.Get(25).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(25).Tag = "기저귀(등록)"
        Me.sprInitial_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(25).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(26).Label = "기타금액" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.sprInitial_Sheet1.Columns.Get(26).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(26).Tag = "기타금액(등록)"
        Me.sprInitial_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(26).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(27).Label = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "미납금액"
        Me.sprInitial_Sheet1.Columns.Get(27).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(27).Tag = "간병비미납금액"
        Me.sprInitial_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(27).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(28).Label = "위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "미납금액"
        Me.sprInitial_Sheet1.Columns.Get(28).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(28).Tag = "기저귀미납금액"
        Me.sprInitial_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(28).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInitial_Sheet1.Columns.Get(29).Label = "기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "미납금액"
        Me.sprInitial_Sheet1.Columns.Get(29).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(29).Tag = "기타미납금액"
        Me.sprInitial_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(29).Width = 70.0!
        Me.sprInitial_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(30).Label = "종별"
        Me.sprInitial_Sheet1.Columns.Get(30).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(30).Tag = "종별"
        Me.sprInitial_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(30).Width = 40.0!
        Me.sprInitial_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(31).Label = "해당월"
        Me.sprInitial_Sheet1.Columns.Get(31).Locked = True
        Me.sprInitial_Sheet1.Columns.Get(31).Tag = "해당월"
        Me.sprInitial_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInitial_Sheet1.Columns.Get(32).Label = "거래처"
        Me.sprInitial_Sheet1.Columns.Get(32).Tag = "거래처"
        Me.sprInitial_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInitial_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprInitial_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprInitial_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInitial_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprInitial_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprInitial_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInitial_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprInitial_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprInitial_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(316, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 616)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'pnlLeft
        '
        Me.pnlLeft.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VisualStudio2012Light
        Me.pnlLeft.Controls.Add(Me.sprList)
        Me.pnlLeft.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(316, 616)
        Me.pnlLeft.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlLeft.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlLeft.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlLeft.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft.Style.GradientAngle = 90
        Me.pnlLeft.TabIndex = 2
        Me.pnlLeft.Text = "PanelEx4"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer2
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprList.HorizontalScrollBar.TabIndex = 89
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(316, 616)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 0
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.sprList.VerticalScrollBar.TabIndex = 90
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 8
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "퇴원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "성"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "입원일자"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 85.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "퇴원일자"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "퇴원일자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "Auto"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.[General]
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.환자추가})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(123, 26)
        '
        '환자추가
        '
        Me.환자추가.Name = "환자추가"
        Me.환자추가.Size = New System.Drawing.Size(122, 22)
        Me.환자추가.Text = "환자추가"
        '
        'frmCareBatchInitial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1164, 676)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareBatchInitial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "초기 미납금액 등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.pnlRight.ResumeLayout(False)
        CType(Me.sprInitial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInitial_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents ProgressBarX1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents pnlRight As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlLeft As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprInitial As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInitial_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ctms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 환자추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbVender As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkUnkonwn As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
