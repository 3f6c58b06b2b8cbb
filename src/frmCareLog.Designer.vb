<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareLog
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
        Dim FlatFocusIndicatorRenderer2 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim FlatFocusIndicatorRenderer3 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim FlatFocusIndicatorRenderer4 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer9 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer10 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareLog))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.dtpEYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpSYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.tabList = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprInformation = New FarPoint.Win.Spread.FpSpread()
        Me.sprInformation_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.sprLogin = New FarPoint.Win.Spread.FpSpread()
        Me.sprLogin_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem3 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel4 = New DevComponents.DotNetBar.TabControlPanel()
        Me.TabItem4 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.sprSunap = New FarPoint.Win.Spread.FpSpread()
        Me.sprSunap_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprTong = New FarPoint.Win.Spread.FpSpread()
        Me.sprTong_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.dtpEYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpSYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabList.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.sprInformation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInformation_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.sprLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprLogin_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel3.SuspendLayout()
        Me.TabControlPanel4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSunap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprSunap_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprTong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprTong_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.lbSub)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1345, 37)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExit)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnExcel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSearch)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(932, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(413, 37)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnExit.Location = New System.Drawing.Point(333, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 37)
        Me.btnExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnExcel
        '
        Me.btnExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExcel.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnExcel.Location = New System.Drawing.Point(253, 0)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(80, 37)
        Me.btnExcel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnExcel.Symbol = ChrW(&HF1C3)
        Me.btnExcel.SymbolSize = 14.0!
        Me.btnExcel.TabIndex = 3
        Me.btnExcel.Text = "엑셀"
        Me.btnExcel.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = CType(0, DevComponents.DotNetBar.eButtonColor)
        Me.btnSearch.Location = New System.Drawing.Point(173, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(80, 37)
        Me.btnSearch.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnSearch.Symbol = ChrW(&HF01D)
        Me.btnSearch.SymbolSize = 14.0!
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "조회"
        Me.btnSearch.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'lbSub
        '
        Me.lbSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSub.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbSub.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbSub.Location = New System.Drawing.Point(26, 0)
        Me.lbSub.Name = "lbSub"
        Me.lbSub.Size = New System.Drawing.Size(235, 37)
        Me.lbSub.TabIndex = 1
        Me.lbSub.Text = "로그인 기록 조회"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelX1.Location = New System.Drawing.Point(0, 0)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(26, 37)
        Me.LabelX1.TabIndex = 0
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx2.Controls.Add(Me.dtpEYmd)
        Me.PanelEx2.Controls.Add(Me.dtpSYmd)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 37)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1345, 34)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 4
        '
        'dtpEYmd
        '
        '
        '
        '
        Me.dtpEYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpEYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpEYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpEYmd.ButtonDropDown.Visible = True
        Me.dtpEYmd.InputHorizontalAlignment = CType(1, DevComponents.Editors.eHorizontalAlignment)
        '
        '
        '
        Me.dtpEYmd.IsPopupCalendarOpen = False
        Me.dtpEYmd.Location = New System.Drawing.Point(276, 7)
        '
        '
        '
        Me.dtpEYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpEYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpEYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd.MonthCalendar.DisplayMonth = New Date(2019, 12, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpEYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpEYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpEYmd.Name = "dtpEYmd"
        Me.dtpEYmd.Size = New System.Drawing.Size(118, 21)
        Me.dtpEYmd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpEYmd.TabIndex = 1
        '
        'dtpSYmd
        '
        '
        '
        '
        Me.dtpSYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpSYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpSYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpSYmd.ButtonDropDown.Visible = True
        Me.dtpSYmd.InputHorizontalAlignment = CType(1, DevComponents.Editors.eHorizontalAlignment)
        '
        '
        '
        Me.dtpSYmd.IsPopupCalendarOpen = False
        Me.dtpSYmd.Location = New System.Drawing.Point(85, 7)
        '
        '
        '
        Me.dtpSYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpSYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpSYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSYmd.MonthCalendar.DisplayMonth = New Date(2019, 12, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpSYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpSYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpSYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpSYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpSYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpSYmd.Name = "dtpSYmd"
        Me.dtpSYmd.Size = New System.Drawing.Size(118, 21)
        Me.dtpSYmd.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.dtpSYmd.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(220, 7)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(54, 23)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "종료일자"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(29, 7)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 23)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "시작일자"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx3.Controls.Add(Me.tabList)
        Me.PanelEx3.Controls.Add(Me.Splitter1)
        Me.PanelEx3.Controls.Add(Me.sprList)
        Me.PanelEx3.Controls.Add(Me.Bar)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 71)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1345, 741)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 8
        Me.PanelEx3.Text = "PanelEx3"
        '
        'tabList
        '
        Me.tabList.BackColor = System.Drawing.Color.Transparent
        Me.tabList.CanReorderTabs = False
        Me.tabList.Controls.Add(Me.TabControlPanel4)
        Me.tabList.Controls.Add(Me.TabControlPanel3)
        Me.tabList.Controls.Add(Me.TabControlPanel2)
        Me.tabList.Controls.Add(Me.TabControlPanel1)
        Me.tabList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabList.Location = New System.Drawing.Point(450, 0)
        Me.tabList.Name = "tabList"
        Me.tabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabList.SelectedTabIndex = 0
        Me.tabList.Size = New System.Drawing.Size(895, 718)
        Me.tabList.Style = CType(9, DevComponents.DotNetBar.eTabStripStyle)
        Me.tabList.TabIndex = 15
        Me.tabList.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.tabList.Tabs.Add(Me.TabItem1)
        Me.tabList.Tabs.Add(Me.TabItem2)
        Me.tabList.Tabs.Add(Me.TabItem3)
        Me.tabList.Tabs.Add(Me.TabItem4)
        Me.tabList.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.sprInformation)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(895, 693)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 5
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'sprInformation
        '
        Me.sprInformation.AccessibleDescription = "sprInformation, Sheet1, Row 0, Column 0, "
        Me.sprInformation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInformation.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprInformation.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInformation.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInformation.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprInformation.HorizontalScrollBar.TabIndex = 42
        Me.sprInformation.Location = New System.Drawing.Point(1, 1)
        Me.sprInformation.Name = "sprInformation"
        Me.sprInformation.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInformation_Sheet1})
        Me.sprInformation.Size = New System.Drawing.Size(893, 691)
        Me.sprInformation.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprInformation.TabIndex = 1
        Me.sprInformation.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInformation.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInformation.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprInformation.VerticalScrollBar.TabIndex = 43
        Me.sprInformation_Sheet1.Reset()
        Me.sprInformation_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprInformation_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInformation_Sheet1.ColumnCount = 24
        Me.sprInformation_Sheet1.RowCount = 1
        Me.sprInformation_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprInformation_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprInformation_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "로그 저장 일시"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "컴퓨터"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "DDL"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "AUTO"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "차트"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원일"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "시작일"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "종료일"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "거래처"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "간병비(월)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "간병비(일)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "간병비(할인)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "위생소모품(월)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "위생소모품(일)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "위생소모품(할인)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "기타(월)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "기타(일)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "기타(할인)"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "보호자"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "보호자연락처"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "부보호자"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "부보호자연락처"
        Me.sprInformation_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "참고"
        Me.sprInformation_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprInformation_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.ColumnHeader.Rows.Get(0).Height = 35.0!
        Me.sprInformation_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(0).Label = "로그 저장 일시"
        Me.sprInformation_Sheet1.Columns.Get(0).Locked = True
        Me.sprInformation_Sheet1.Columns.Get(0).Tag = "로그저장일시"
        Me.sprInformation_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprInformation_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(1).Label = "사용자"
        Me.sprInformation_Sheet1.Columns.Get(1).Locked = True
        Me.sprInformation_Sheet1.Columns.Get(1).Tag = "사용자"
        Me.sprInformation_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprInformation_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(2).Label = "컴퓨터"
        Me.sprInformation_Sheet1.Columns.Get(2).Locked = True
        Me.sprInformation_Sheet1.Columns.Get(2).Tag = "컴퓨터"
        Me.sprInformation_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprInformation_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(3).Label = "DDL"
        Me.sprInformation_Sheet1.Columns.Get(3).Locked = True
        Me.sprInformation_Sheet1.Columns.Get(3).Tag = "ddl"
        Me.sprInformation_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(3).Width = 45.0!
        Me.sprInformation_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(4).Label = "AUTO"
        Me.sprInformation_Sheet1.Columns.Get(4).Locked = True
        Me.sprInformation_Sheet1.Columns.Get(4).Tag = "auto"
        Me.sprInformation_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprInformation_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(5).Label = "차트"
        Me.sprInformation_Sheet1.Columns.Get(5).Tag = "차트"
        Me.sprInformation_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(5).Width = 75.0!
        Me.sprInformation_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(6).Label = "입원일"
        Me.sprInformation_Sheet1.Columns.Get(6).Tag = "입원일"
        Me.sprInformation_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprInformation_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(7).Label = "시작일"
        Me.sprInformation_Sheet1.Columns.Get(7).Tag = "시작일"
        Me.sprInformation_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprInformation_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(8).Label = "종료일"
        Me.sprInformation_Sheet1.Columns.Get(8).Tag = "종료일"
        Me.sprInformation_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprInformation_Sheet1.Columns.Get(9).Label = "거래처"
        Me.sprInformation_Sheet1.Columns.Get(9).Tag = "거래처"
        Me.sprInformation_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(9).Width = 105.0!
        Me.sprInformation_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(10).Label = "간병비(월)"
        Me.sprInformation_Sheet1.Columns.Get(10).Tag = "간병비(월)"
        Me.sprInformation_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(10).Width = 78.0!
        Me.sprInformation_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(11).Label = "간병비(일)"
        Me.sprInformation_Sheet1.Columns.Get(11).Tag = "간병비(일)"
        Me.sprInformation_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(11).Width = 78.0!
        Me.sprInformation_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(12).Label = "간병비(할인)"
        Me.sprInformation_Sheet1.Columns.Get(12).Tag = "간병비(할인)"
        Me.sprInformation_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(12).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInformation_Sheet1.Columns.Get(12).Width = 78.0!
        Me.sprInformation_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(13).Label = "위생소모품(월)"
        Me.sprInformation_Sheet1.Columns.Get(13).Tag = "위생소모품(월)"
        Me.sprInformation_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(13).Width = 67.0!
        Me.sprInformation_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(14).Label = "위생소모품(일)"
        Me.sprInformation_Sheet1.Columns.Get(14).Tag = "위생소모품(일)"
        Me.sprInformation_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(14).Width = 67.0!
        Me.sprInformation_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(15).Label = "위생소모품(할인)"
        Me.sprInformation_Sheet1.Columns.Get(15).Tag = "위생소모품(할인)"
        Me.sprInformation_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(15).Width = 67.0!
        Me.sprInformation_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(16).Label = "기타(월)"
        Me.sprInformation_Sheet1.Columns.Get(16).Tag = "기타(월)"
        Me.sprInformation_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(16).Width = 80.0!
        Me.sprInformation_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(17).Label = "기타(일)"
        Me.sprInformation_Sheet1.Columns.Get(17).Tag = "기타(일)"
        Me.sprInformation_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(17).Width = 80.0!
        Me.sprInformation_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInformation_Sheet1.Columns.Get(18).Label = "기타(할인)"
        Me.sprInformation_Sheet1.Columns.Get(18).Tag = "기타(할인)"
        Me.sprInformation_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(18).Width = 80.0!
        Me.sprInformation_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(19).Label = "보호자"
        Me.sprInformation_Sheet1.Columns.Get(19).Tag = "보호자"
        Me.sprInformation_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(19).Width = 70.0!
        Me.sprInformation_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(20).Label = "보호자연락처"
        Me.sprInformation_Sheet1.Columns.Get(20).Tag = "보호자연락처"
        Me.sprInformation_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(20).Width = 110.0!
        Me.sprInformation_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(21).Label = "부보호자"
        Me.sprInformation_Sheet1.Columns.Get(21).Tag = "보호자2"
        Me.sprInformation_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(21).Width = 70.0!
        Me.sprInformation_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(22).Label = "부보호자연락처"
        Me.sprInformation_Sheet1.Columns.Get(22).Tag = "보호자연락처2"
        Me.sprInformation_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(22).Width = 110.0!
        Me.sprInformation_Sheet1.Columns.Get(23).Label = "참고"
        Me.sprInformation_Sheet1.Columns.Get(23).Tag = "참고"
        Me.sprInformation_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInformation_Sheet1.Columns.Get(23).Width = 240.0!
        Me.sprInformation_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprInformation_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprInformation_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprInformation_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInformation_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprInformation_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInformation_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInformation_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprInformation_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInformation_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "환자기본정보"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.sprLogin)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(895, 693)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'sprLogin
        '
        Me.sprLogin.AccessibleDescription = ""
        Me.sprLogin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprLogin.FocusRenderer = FlatFocusIndicatorRenderer2
        Me.sprLogin.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLogin.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLogin.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprLogin.HorizontalScrollBar.TabIndex = 15
        Me.sprLogin.Location = New System.Drawing.Point(1, 1)
        Me.sprLogin.Name = "sprLogin"
        Me.sprLogin.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprLogin_Sheet1})
        Me.sprLogin.Size = New System.Drawing.Size(893, 691)
        Me.sprLogin.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprLogin.TabIndex = 0
        Me.sprLogin.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprLogin.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprLogin.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprLogin.VerticalScrollBar.TabIndex = 16
        Me.sprLogin_Sheet1.Reset()
        Me.sprLogin_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprLogin_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprLogin_Sheet1.ColumnCount = 5
        Me.sprLogin_Sheet1.RowCount = 1
        Me.sprLogin_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprLogin_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprLogin_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "로그인 일시"
        Me.sprLogin_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자"
        Me.sprLogin_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "사용자명"
        Me.sprLogin_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "컴퓨터이름"
        Me.sprLogin_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "컴퓨터IP"
        Me.sprLogin_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprLogin_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(0).Label = "로그인 일시"
        Me.sprLogin_Sheet1.Columns.Get(0).Locked = True
        Me.sprLogin_Sheet1.Columns.Get(0).Tag = "로그인일시"
        Me.sprLogin_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(0).Width = 180.0!
        Me.sprLogin_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(1).Label = "사용자"
        Me.sprLogin_Sheet1.Columns.Get(1).Locked = True
        Me.sprLogin_Sheet1.Columns.Get(1).Tag = "사용자"
        Me.sprLogin_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprLogin_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(2).Label = "사용자명"
        Me.sprLogin_Sheet1.Columns.Get(2).Locked = True
        Me.sprLogin_Sheet1.Columns.Get(2).Tag = "사용자명"
        Me.sprLogin_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprLogin_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(3).Label = "컴퓨터이름"
        Me.sprLogin_Sheet1.Columns.Get(3).Locked = True
        Me.sprLogin_Sheet1.Columns.Get(3).Tag = "컴퓨터이름"
        Me.sprLogin_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(3).Width = 90.0!
        Me.sprLogin_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(4).Label = "컴퓨터IP"
        Me.sprLogin_Sheet1.Columns.Get(4).Locked = True
        Me.sprLogin_Sheet1.Columns.Get(4).Tag = "컴퓨터IP"
        Me.sprLogin_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprLogin_Sheet1.Columns.Get(4).Width = 90.0!
        Me.sprLogin_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprLogin_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprLogin_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprLogin_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprLogin_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprLogin_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprLogin_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprLogin_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprLogin_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprLogin_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "로그인기록"
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.sprSunap)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(895, 693)
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 9
        Me.TabControlPanel3.TabItem = Me.TabItem3
        '
        'TabItem3
        '
        Me.TabItem3.AttachedControl = Me.TabControlPanel3
        Me.TabItem3.Name = "TabItem3"
        Me.TabItem3.Text = "수납정보"
        '
        'TabControlPanel4
        '
        Me.TabControlPanel4.Controls.Add(Me.sprTong)
        Me.TabControlPanel4.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.TabControlPanel4.Name = "TabControlPanel4"
        Me.TabControlPanel4.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel4.Size = New System.Drawing.Size(895, 693)
        Me.TabControlPanel4.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel4.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(188, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.TabControlPanel4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel4.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.TabControlPanel4.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel4.Style.GradientAngle = 90
        Me.TabControlPanel4.TabIndex = 13
        Me.TabControlPanel4.TabItem = Me.TabItem4
        '
        'TabItem4
        '
        Me.TabItem4.AttachedControl = Me.TabControlPanel4
        Me.TabItem4.Name = "TabItem4"
        Me.TabItem4.Text = "통장입금정보"
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(447, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 718)
        Me.Splitter1.TabIndex = 14
        Me.Splitter1.TabStop = False
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Left
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer2
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprList.HorizontalScrollBar.TabIndex = 15
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(447, 718)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 13
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprList.VerticalScrollBar.TabIndex = 16
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 5
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "사용자이름"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "거래처"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "직급"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "c"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 19.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "사용자"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "사용자"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "사용자이름"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "사용자이름"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 90.0!
        Me.sprList_Sheet1.Columns.Get(3).Label = "거래처"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "거래처"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 110.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "직급"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "직급"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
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
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 718)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1345, 23)
        Me.Bar.TabIndex = 1
        Me.Bar.Text = "ProgressBarX1"
        '
        'sprSunap
        '
        Me.sprSunap.AccessibleDescription = "sprInformation, Sheet1, Row 0, Column 0, "
        Me.sprSunap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSunap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSunap.FocusRenderer = FlatFocusIndicatorRenderer3
        Me.sprSunap.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSunap.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSunap.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprSunap.HorizontalScrollBar.TabIndex = 54
        Me.sprSunap.Location = New System.Drawing.Point(1, 1)
        Me.sprSunap.Name = "sprSunap"
        Me.sprSunap.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSunap_Sheet1})
        Me.sprSunap.Size = New System.Drawing.Size(893, 691)
        Me.sprSunap.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprSunap.TabIndex = 2
        Me.sprSunap.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSunap.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSunap.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.sprSunap.VerticalScrollBar.TabIndex = 55
        Me.sprSunap_Sheet1.Reset()
        Me.sprSunap_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSunap_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSunap_Sheet1.ColumnCount = 15
        Me.sprSunap_Sheet1.RowCount = 1
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSunap_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSunap_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "로그 저장 일시"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "컴퓨터"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "DDL"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "AUTO"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "수납일자"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "일련번호"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "시간"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "거래처"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "차트"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "수진자명"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "현금"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "카드"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "합계"
        Me.sprSunap_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "비고"
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSunap_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ColumnHeader.Rows.Get(0).Height = 35.0!
        Me.sprSunap_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(0).Label = "로그 저장 일시"
        Me.sprSunap_Sheet1.Columns.Get(0).Locked = True
        Me.sprSunap_Sheet1.Columns.Get(0).Tag = "로그저장일시"
        Me.sprSunap_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprSunap_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(1).Label = "사용자"
        Me.sprSunap_Sheet1.Columns.Get(1).Locked = True
        Me.sprSunap_Sheet1.Columns.Get(1).Tag = "사용자"
        Me.sprSunap_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprSunap_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(2).Label = "컴퓨터"
        Me.sprSunap_Sheet1.Columns.Get(2).Locked = True
        Me.sprSunap_Sheet1.Columns.Get(2).Tag = "컴퓨터"
        Me.sprSunap_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprSunap_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(3).Label = "DDL"
        Me.sprSunap_Sheet1.Columns.Get(3).Locked = True
        Me.sprSunap_Sheet1.Columns.Get(3).Tag = "ddl"
        Me.sprSunap_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(3).Width = 45.0!
        Me.sprSunap_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(4).Label = "AUTO"
        Me.sprSunap_Sheet1.Columns.Get(4).Locked = True
        Me.sprSunap_Sheet1.Columns.Get(4).Tag = "auto"
        Me.sprSunap_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprSunap_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(5).Label = "수납일자"
        Me.sprSunap_Sheet1.Columns.Get(5).Tag = "수납일자"
        Me.sprSunap_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(5).Width = 90.0!
        Me.sprSunap_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(6).Label = "일련번호"
        Me.sprSunap_Sheet1.Columns.Get(6).Tag = "일련번호"
        Me.sprSunap_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(7).Label = "시간"
        Me.sprSunap_Sheet1.Columns.Get(7).Tag = "시간"
        Me.sprSunap_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(7).Width = 45.0!
        Me.sprSunap_Sheet1.Columns.Get(8).Label = "거래처"
        Me.sprSunap_Sheet1.Columns.Get(8).Tag = "거래처"
        Me.sprSunap_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(8).Width = 110.0!
        Me.sprSunap_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(9).Label = "차트"
        Me.sprSunap_Sheet1.Columns.Get(9).Tag = "차트"
        Me.sprSunap_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(9).Width = 75.0!
        Me.sprSunap_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(10).Label = "수진자명"
        Me.sprSunap_Sheet1.Columns.Get(10).Tag = "수진자명"
        Me.sprSunap_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(10).Width = 75.0!
        Me.sprSunap_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSunap_Sheet1.Columns.Get(11).Label = "현금"
        Me.sprSunap_Sheet1.Columns.Get(11).Tag = "현금"
        Me.sprSunap_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(11).Width = 85.0!
        Me.sprSunap_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSunap_Sheet1.Columns.Get(12).Label = "카드"
        Me.sprSunap_Sheet1.Columns.Get(12).Tag = "카드"
        Me.sprSunap_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(12).Width = 85.0!
        Me.sprSunap_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprSunap_Sheet1.Columns.Get(13).Label = "합계"
        Me.sprSunap_Sheet1.Columns.Get(13).Tag = "합계"
        Me.sprSunap_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(13).Width = 85.0!
        GeneralCellType1.WordWrap = True
        Me.sprSunap_Sheet1.Columns.Get(14).CellType = GeneralCellType1
        Me.sprSunap_Sheet1.Columns.Get(14).Label = "비고"
        Me.sprSunap_Sheet1.Columns.Get(14).Tag = "비고"
        Me.sprSunap_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSunap_Sheet1.Columns.Get(14).Width = 240.0!
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSunap_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSunap_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprSunap_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSunap_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSunap_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprSunap_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSunap_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSunap_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprTong
        '
        Me.sprTong.AccessibleDescription = "sprInformation, Sheet1, Row 0, Column 0, "
        Me.sprTong.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprTong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTong.FocusRenderer = FlatFocusIndicatorRenderer4
        Me.sprTong.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprTong.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprTong.HorizontalScrollBar.Renderer = FlatScrollBarRenderer9
        Me.sprTong.HorizontalScrollBar.TabIndex = 61
        Me.sprTong.Location = New System.Drawing.Point(1, 1)
        Me.sprTong.Name = "sprTong"
        Me.sprTong.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTong_Sheet1})
        Me.sprTong.Size = New System.Drawing.Size(893, 691)
        Me.sprTong.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprTong.TabIndex = 3
        Me.sprTong.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprTong.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprTong.VerticalScrollBar.Renderer = FlatScrollBarRenderer10
        Me.sprTong.VerticalScrollBar.TabIndex = 62
        Me.sprTong_Sheet1.Reset()
        Me.sprTong_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.sprTong_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprTong_Sheet1.ColumnCount = 15
        Me.sprTong_Sheet1.RowCount = 1
        Me.sprTong_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprTong_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprTong_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "로그 저장 일시"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "사용자"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "컴퓨터"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "DDL"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "AUTO"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "구분"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "통장입금일"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수납처리일"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "차트"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "수진자명"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "입금자명"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "은행"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "계좌"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "예금주"
        Me.sprTong_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "영수번호"
        Me.sprTong_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprTong_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.ColumnHeader.Rows.Get(0).Height = 35.0!
        Me.sprTong_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(0).Label = "로그 저장 일시"
        Me.sprTong_Sheet1.Columns.Get(0).Locked = True
        Me.sprTong_Sheet1.Columns.Get(0).Tag = "로그저장일시"
        Me.sprTong_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(0).Width = 160.0!
        Me.sprTong_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(1).Label = "사용자"
        Me.sprTong_Sheet1.Columns.Get(1).Locked = True
        Me.sprTong_Sheet1.Columns.Get(1).Tag = "사용자"
        Me.sprTong_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(1).Width = 75.0!
        Me.sprTong_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(2).Label = "컴퓨터"
        Me.sprTong_Sheet1.Columns.Get(2).Locked = True
        Me.sprTong_Sheet1.Columns.Get(2).Tag = "컴퓨터"
        Me.sprTong_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(2).Width = 75.0!
        Me.sprTong_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(3).Label = "DDL"
        Me.sprTong_Sheet1.Columns.Get(3).Locked = True
        Me.sprTong_Sheet1.Columns.Get(3).Tag = "ddl"
        Me.sprTong_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(3).Width = 45.0!
        Me.sprTong_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(4).Label = "AUTO"
        Me.sprTong_Sheet1.Columns.Get(4).Locked = True
        Me.sprTong_Sheet1.Columns.Get(4).Tag = "auto"
        Me.sprTong_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(4).Width = 50.0!
        Me.sprTong_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(5).Label = "구분"
        Me.sprTong_Sheet1.Columns.Get(5).Tag = "구분"
        Me.sprTong_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(6).Label = "통장입금일"
        Me.sprTong_Sheet1.Columns.Get(6).Tag = "통장입금일"
        Me.sprTong_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(6).Width = 80.0!
        Me.sprTong_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(7).Label = "수납처리일"
        Me.sprTong_Sheet1.Columns.Get(7).Tag = "수납처리일"
        Me.sprTong_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(7).Width = 80.0!
        Me.sprTong_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(8).Label = "차트"
        Me.sprTong_Sheet1.Columns.Get(8).Tag = "차트"
        Me.sprTong_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(8).Width = 75.0!
        Me.sprTong_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(9).Label = "수진자명"
        Me.sprTong_Sheet1.Columns.Get(9).Tag = "수진자명"
        Me.sprTong_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprTong_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(10).Label = "입금자명"
        Me.sprTong_Sheet1.Columns.Get(10).Tag = "입금자명"
        Me.sprTong_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprTong_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(11).Label = "은행"
        Me.sprTong_Sheet1.Columns.Get(11).Tag = "은행"
        Me.sprTong_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(11).Width = 75.0!
        Me.sprTong_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(12).Label = "계좌"
        Me.sprTong_Sheet1.Columns.Get(12).Tag = "계좌"
        Me.sprTong_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(12).Width = 120.0!
        Me.sprTong_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(13).Label = "예금주"
        Me.sprTong_Sheet1.Columns.Get(13).Tag = "예금주"
        Me.sprTong_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprTong_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(14).Label = "영수번호"
        Me.sprTong_Sheet1.Columns.Get(14).Tag = "영수번호"
        Me.sprTong_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTong_Sheet1.Columns.Get(14).Width = 100.0!
        Me.sprTong_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprTong_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprTong_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprTong_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprTong_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprTong_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTong_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprTong_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprTong_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprTong_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmCareLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1345, 812)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareLog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "케어수납LogData"
        Me.PanelEx1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.dtpEYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpSYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.tabList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabList.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.sprInformation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInformation_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.sprLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprLogin_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel3.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSunap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprSunap_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTong_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpEYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents tabList As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprLogin As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLogin_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprInformation As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInformation_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprSunap As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSunap_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprTong As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprTong_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
