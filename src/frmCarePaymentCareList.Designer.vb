<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCarePaymentCareList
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
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCarePaymentCareList))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.chkUnkonwn = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbVender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkOverLap = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.StartDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.EndDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx3.SuspendLayout()
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.lbSub)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1270, 39)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSearch)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(839, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(431, 39)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(353, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(78, 39)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        Me.btnExcel.Location = New System.Drawing.Point(275, 0)
        Me.btnExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(78, 39)
        Me.btnExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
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
        Me.btnPrint.Location = New System.Drawing.Point(197, 0)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(78, 39)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnPrint.Symbol = "59565"
        Me.btnPrint.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnPrint.SymbolSize = 14.0!
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "출력"
        Me.btnPrint.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(119, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(78, 39)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.Symbol = ChrW(&HF00D)
        Me.btnCancel.SymbolSize = 14.0!
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(41, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(78, 39)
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
        Me.lbSub.Size = New System.Drawing.Size(206, 39)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "케어금액 수납리스트"
        Me.lbSub.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.chkUnkonwn)
        Me.PanelEx3.Controls.Add(Me.cmbVender)
        Me.PanelEx3.Controls.Add(Me.Label1)
        Me.PanelEx3.Controls.Add(Me.chkOverLap)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.StartDatePicker)
        Me.PanelEx3.Controls.Add(Me.txtChart)
        Me.PanelEx3.Controls.Add(Me.EndDatePicker)
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 39)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1270, 35)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
        '
        'chkUnkonwn
        '
        Me.chkUnkonwn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUnkonwn.Location = New System.Drawing.Point(910, 6)
        Me.chkUnkonwn.Name = "chkUnkonwn"
        Me.chkUnkonwn.Size = New System.Drawing.Size(85, 23)
        Me.chkUnkonwn.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkUnkonwn.TabIndex = 6
        Me.chkUnkonwn.Text = "미등록포함"
        '
        'cmbVender
        '
        Me.cmbVender.DisplayMember = "Text"
        Me.cmbVender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbVender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVender.DropDownWidth = 200
        Me.cmbVender.FormattingEnabled = True
        Me.cmbVender.ItemHeight = 16
        Me.cmbVender.Location = New System.Drawing.Point(749, 7)
        Me.cmbVender.Name = "cmbVender"
        Me.cmbVender.Size = New System.Drawing.Size(154, 22)
        Me.cmbVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbVender.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(705, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        '
        'chkOverLap
        '
        Me.chkOverLap.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkOverLap.AutoSize = True
        Me.chkOverLap.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOverLap.Location = New System.Drawing.Point(609, 9)
        Me.chkOverLap.Name = "chkOverLap"
        Me.chkOverLap.Size = New System.Drawing.Size(76, 18)
        Me.chkOverLap.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkOverLap.TabIndex = 4
        Me.chkOverLap.Text = "중복표시"
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(10, 9)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(56, 18)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "시작일자"
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(368, 9)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(56, 18)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "차트번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'StartDatePicker
        '
        Me.StartDatePicker.AllowEmptyState = False
        Me.StartDatePicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StartDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StartDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.StartDatePicker.ButtonDropDown.Visible = True
        Me.StartDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.StartDatePicker.IsPopupCalendarOpen = False
        Me.StartDatePicker.Location = New System.Drawing.Point(67, 7)
        Me.StartDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.StartDatePicker.MonthCalendar.ClearButtonVisible = True
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(116, 21)
        Me.StartDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StartDatePicker.TabIndex = 1
        Me.StartDatePicker.TabStop = False
        Me.StartDatePicker.Value = New Date(2018, 7, 25, 11, 28, 27, 444)
        '
        'txtChart
        '
        Me.txtChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChart.Location = New System.Drawing.Point(425, 7)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(177, 21)
        Me.txtChart.TabIndex = 3
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtChart.WatermarkText = "전체 조회"
        '
        'EndDatePicker
        '
        Me.EndDatePicker.AllowEmptyState = False
        Me.EndDatePicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EndDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndDatePicker.ButtonDropDown.Visible = True
        Me.EndDatePicker.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.EndDatePicker.IsPopupCalendarOpen = False
        Me.EndDatePicker.Location = New System.Drawing.Point(246, 7)
        Me.EndDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndDatePicker.MonthCalendar.ClearButtonVisible = True
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(116, 21)
        Me.EndDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.EndDatePicker.TabIndex = 2
        Me.EndDatePicker.TabStop = False
        Me.EndDatePicker.Value = New Date(2018, 7, 25, 11, 28, 27, 412)
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(189, 9)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(56, 18)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "종료일자"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.sprList)
        Me.PanelEx4.Controls.Add(Me.bar)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 74)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1270, 643)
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
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprList.Font = New System.Drawing.Font("돋움", 8.75!)
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBar.TabIndex = 180
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1270, 620)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 29
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprList.VerticalScrollBar.TabIndex = 181
        Me.sprList.SetViewportLeftColumn(0, 0, 8)
        Me.sprList.SetActiveViewport(0, 0, -1)
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 36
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
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 8
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "인적사항"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 23
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "케어금액 수납내역"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "(기저귀)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "(기저귀)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 31).ColumnSpan = 4
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "대상내역"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 35).RowSpan = 3
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "사용자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 0).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = "수납일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 1).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "거래처"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 2).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 3).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 4).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 5).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 6).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 7).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 8).ColumnSpan = 5
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "간병비"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 13).ColumnSpan = 5
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "위생소모품"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 18).ColumnSpan = 5
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "기타"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 23).ColumnSpan = 8
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "합계"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 31).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 31).Value = "해당년월"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 32).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 32).Value = "시작일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 33).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 33).Value = "종료일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 34).RowSpan = 2
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(1, 34).Value = "참고사항"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 8).Value = "대상금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 9).Value = "현금금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 10).Value = "카드수납"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 11).Value = "할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 12).Value = "선할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 13).Value = "대상금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 14).Value = "현금금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 15).Value = "카드수납"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 16).Value = "할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 17).Value = "선할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 18).Value = "대상금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 19).Value = "현금금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 20).Value = "카드수납"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 21).Value = "할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 22).Value = "선할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 23).Value = "대상금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 24).Value = "현금금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 25).Value = "카드금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 26).Value = "수납총액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 27).Value = "할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 28).Value = "선할인금액"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 29).Value = "선납차감금"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(2, 30).Value = "미납금액"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "수납일자"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "거래처"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "성"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 75.0!
        Me.sprList_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(8).Label = "대상금액"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "대상금액(간병비)"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(9).Label = "현금금액"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "현금금액(간병비)"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(10).Label = "카드수납"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "카드수납(간병비)"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(11).Label = "할인금액"
        Me.sprList_Sheet1.Columns.Get(11).Locked = True
        Me.sprList_Sheet1.Columns.Get(11).Tag = "할인금액(간병비)"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(12).Label = "선할인금액"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "선할인금액(간병비)"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(13).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(13).Label = "대상금액"
        Me.sprList_Sheet1.Columns.Get(13).Locked = True
        Me.sprList_Sheet1.Columns.Get(13).Tag = "대상금액(기저귀)"
        Me.sprList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(13).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(14).Label = "현금금액"
        Me.sprList_Sheet1.Columns.Get(14).Locked = True
        Me.sprList_Sheet1.Columns.Get(14).Tag = "현금금액(기저귀)"
        Me.sprList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(14).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(15).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(15).Label = "카드수납"
        Me.sprList_Sheet1.Columns.Get(15).Locked = True
        Me.sprList_Sheet1.Columns.Get(15).Tag = "카드수납(기저귀)"
        Me.sprList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(15).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(16).Label = "할인금액"
        Me.sprList_Sheet1.Columns.Get(16).Locked = True
        Me.sprList_Sheet1.Columns.Get(16).Tag = "할인금액(기저귀)"
        Me.sprList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(17).BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(17).Label = "선할인금액"
        Me.sprList_Sheet1.Columns.Get(17).Locked = True
        Me.sprList_Sheet1.Columns.Get(17).Tag = "선할인금액(기저귀)"
        Me.sprList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(17).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(18).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(18).Label = "대상금액"
        Me.sprList_Sheet1.Columns.Get(18).Locked = True
        Me.sprList_Sheet1.Columns.Get(18).Tag = "대상금액(기타)"
        Me.sprList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(18).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(19).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(19).Label = "현금금액"
        Me.sprList_Sheet1.Columns.Get(19).Locked = True
        Me.sprList_Sheet1.Columns.Get(19).Tag = "현금금액(기타)"
        Me.sprList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(19).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(20).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(20).Label = "카드수납"
        Me.sprList_Sheet1.Columns.Get(20).Locked = True
        Me.sprList_Sheet1.Columns.Get(20).Tag = "카드수납(기타)"
        Me.sprList_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(20).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(21).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(21).Label = "할인금액"
        Me.sprList_Sheet1.Columns.Get(21).Locked = True
        Me.sprList_Sheet1.Columns.Get(21).Tag = "할인금액(기타)"
        Me.sprList_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(21).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(22).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(22).Label = "선할인금액"
        Me.sprList_Sheet1.Columns.Get(22).Locked = True
        Me.sprList_Sheet1.Columns.Get(22).Tag = "선할인금액(기타)"
        Me.sprList_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(22).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(23).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(23).Label = "대상금액"
        Me.sprList_Sheet1.Columns.Get(23).Locked = True
        Me.sprList_Sheet1.Columns.Get(23).Tag = "대상금액(합계)"
        Me.sprList_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(23).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(24).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(24).Label = "현금금액"
        Me.sprList_Sheet1.Columns.Get(24).Locked = True
        Me.sprList_Sheet1.Columns.Get(24).Tag = "현금금액(합계)"
        Me.sprList_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(24).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(25).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(25).Label = "카드금액"
        Me.sprList_Sheet1.Columns.Get(25).Locked = True
        Me.sprList_Sheet1.Columns.Get(25).Tag = "카드금액(합계)"
        Me.sprList_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(25).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(26).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(26).Label = "수납총액"
        Me.sprList_Sheet1.Columns.Get(26).Locked = True
        Me.sprList_Sheet1.Columns.Get(26).Tag = "수납총액(합계)"
        Me.sprList_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(26).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(27).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(27).Label = "할인금액"
        Me.sprList_Sheet1.Columns.Get(27).Locked = True
        Me.sprList_Sheet1.Columns.Get(27).Tag = "할인금액(합계)"
        Me.sprList_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(27).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(28).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(28).Label = "선할인금액"
        Me.sprList_Sheet1.Columns.Get(28).Locked = True
        Me.sprList_Sheet1.Columns.Get(28).Tag = "선할인금액(합계)"
        Me.sprList_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(28).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(29).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(29).Label = "선납차감금"
        Me.sprList_Sheet1.Columns.Get(29).Locked = True
        Me.sprList_Sheet1.Columns.Get(29).Tag = "선납차감금(합계)"
        Me.sprList_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(29).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(30).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(30).Label = "미납금액"
        Me.sprList_Sheet1.Columns.Get(30).Locked = True
        Me.sprList_Sheet1.Columns.Get(30).Tag = "미납금액(합계)"
        Me.sprList_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(30).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(31).Locked = True
        Me.sprList_Sheet1.Columns.Get(31).Tag = "해당년월(대상)"
        Me.sprList_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(31).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(32).Locked = True
        Me.sprList_Sheet1.Columns.Get(32).Tag = "시작일자(대상)"
        Me.sprList_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(32).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(33).Locked = True
        Me.sprList_Sheet1.Columns.Get(33).Tag = "종료일자(대상)"
        Me.sprList_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(33).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(34).Locked = True
        Me.sprList_Sheet1.Columns.Get(34).Tag = "참고사항(대상)"
        Me.sprList_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(34).Width = 200.0!
        Me.sprList_Sheet1.Columns.Get(35).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(35).Locked = True
        Me.sprList_Sheet1.Columns.Get(35).Tag = "사용자"
        Me.sprList_Sheet1.Columns.Get(35).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(35).Width = 65.0!
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FrozenColumnCount = 8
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
        'bar
        '
        Me.bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.bar.Location = New System.Drawing.Point(0, 620)
        Me.bar.Name = "bar"
        Me.bar.Size = New System.Drawing.Size(1270, 23)
        Me.bar.TabIndex = 28
        Me.bar.TextVisible = True
        '
        'frmCarePaymentCareList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1270, 717)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCarePaymentCareList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "입원환자수납 케어금액 수납리스트"
        Me.PanelEx1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lbSub As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkOverLap As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents StartDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents EndDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbVender As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As Label
    Friend WithEvents chkUnkonwn As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
End Class
