Partial Class frmCareInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareInformation))
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.lbSub = New DevComponents.DotNetBar.LabelX()
        Me.pnlBottom = New DevComponents.DotNetBar.PanelEx()
        Me.tabBase = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprInfo = New FarPoint.Win.Spread.FpSpread()
        Me.sprInfo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBsCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIbYmd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.sprChart = New FarPoint.Win.Spread.FpSpread()
        Me.sprChart_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.pnlRight = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.sprBohoja = New FarPoint.Win.Spread.FpSpread()
        Me.sprBohoja_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.chkDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbVender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtChamgo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.grpCare2 = New System.Windows.Forms.GroupBox()
        Me.txtDcEtc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEtcDayKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.txtEtcKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.grpCare1 = New System.Windows.Forms.GroupBox()
        Me.txtDcDaiper = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDaiperDayKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.txtDaiperKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.grpCare0 = New System.Windows.Forms.GroupBox()
        Me.txtDcCare = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCareDayKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.txtCareKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.txtLastYmd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSnDay = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbCalDay = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbCalMethod = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbKind = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlLeft = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.dtpDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택추가 = New System.Windows.Forms.ToolStripMenuItem()
        Me.이전입원수납 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        CType(Me.tabBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBase.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInfo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprChart_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.pnlRight.SuspendLayout()
        CType(Me.sprBohoja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBohoja_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.grpCare2.SuspendLayout()
        Me.grpCare1.SuspendLayout()
        Me.grpCare0.SuspendLayout()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLeft.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.lbSub)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1082, 41)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.btnPrint)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDelete)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSave)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(628, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(454, 41)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(373, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(81, 41)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnExit.Symbol = Global.Microsoft.VisualBasic.ChrW(61457)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.Location = New System.Drawing.Point(292, 0)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(81, 41)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnPrint.Symbol = "58709"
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
        Me.btnCancel.Location = New System.Drawing.Point(211, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 41)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(61470)
        Me.btnCancel.SymbolSize = 14.0!
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Location = New System.Drawing.Point(130, 0)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(81, 41)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnDelete.Symbol = Global.Microsoft.VisualBasic.ChrW(61460)
        Me.btnDelete.SymbolSize = 14.0!
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "삭제"
        Me.btnDelete.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(49, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(81, 41)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnSave.Symbol = Global.Microsoft.VisualBasic.ChrW(61639)
        Me.btnSave.SymbolSize = 14.0!
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'lbSub
        '
        Me.lbSub.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSub.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbSub.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbSub.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbSub.Location = New System.Drawing.Point(0, 0)
        Me.lbSub.Name = "lbSub"
        Me.lbSub.Size = New System.Drawing.Size(171, 41)
        Me.lbSub.TabIndex = 0
        Me.lbSub.Text = "환자별 기본 정보"
        Me.lbSub.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnlBottom
        '
        Me.pnlBottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.pnlBottom.Controls.Add(Me.tabBase)
        Me.pnlBottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 509)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1082, 308)
        Me.pnlBottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBottom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlBottom.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlBottom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBottom.Style.GradientAngle = 90
        Me.pnlBottom.TabIndex = 2
        Me.pnlBottom.Text = "PanelEx2"
        '
        'tabBase
        '
        '
        '
        '
        '
        '
        '
        Me.tabBase.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabBase.ControlBox.MenuBox.Name = ""
        Me.tabBase.ControlBox.MenuBox.Visible = False
        Me.tabBase.ControlBox.Name = ""
        Me.tabBase.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabBase.ControlBox.MenuBox, Me.tabBase.ControlBox.CloseBox})
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabBase.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabBase.Location = New System.Drawing.Point(0, 0)
        Me.tabBase.Name = "tabBase"
        Me.tabBase.ReorderTabsEnabled = False
        Me.tabBase.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabBase.SelectedTabIndex = 1
        Me.tabBase.Size = New System.Drawing.Size(1082, 308)
        Me.tabBase.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabBase.TabIndex = 0
        Me.tabBase.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.tabBase.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.sprInfo)
        Me.SuperTabControlPanel1.Controls.Add(Me.Panel4)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1082, 280)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'sprInfo
        '
        Me.sprInfo.AccessibleDescription = "sprInfo, Sheet1, Row 0, Column 0, "
        Me.sprInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInfo.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprInfo.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInfo.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprInfo.HorizontalScrollBar.TabIndex = 148
        Me.sprInfo.Location = New System.Drawing.Point(0, 33)
        Me.sprInfo.Name = "sprInfo"
        Me.sprInfo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInfo_Sheet1})
        Me.sprInfo.Size = New System.Drawing.Size(1082, 247)
        Me.sprInfo.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprInfo.TabIndex = 0
        Me.sprInfo.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInfo.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprInfo.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprInfo.VerticalScrollBar.TabIndex = 149
        '
        'sprInfo_Sheet1
        '
        Me.sprInfo_Sheet1.Reset()
        Me.sprInfo_Sheet1.SheetName = "Sheet1"
        Me.sprInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInfo_Sheet1.ColumnCount = 21
        Me.sprInfo_Sheet1.ColumnHeader.RowCount = 2
        Me.sprInfo_Sheet1.RowCount = 2
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "적용일자"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "거래처"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수납종류"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "마감일자"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "수납일자"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "종료일자"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "간병비 약정금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 8).ColumnSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "위생소모품 약정금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "기타 약정금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 12).ColumnSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "주보호자"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 14).ColumnSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "부보호자"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 16).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "마감방법"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "참고사항"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "간병비" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "위생소모품" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "기타" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "할인율"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "월금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "일당금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "월금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "일당금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "월금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "일당금액"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "이름"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "연락처"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "이름"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "연락처"
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(0).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(0).Tag = "적용일자"
        Me.sprInfo_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprInfo_Sheet1.Columns.Get(1).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(1).Tag = "거래처"
        Me.sprInfo_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprInfo_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(2).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(2).Tag = "수납종류"
        Me.sprInfo_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(2).Width = 80.0!
        Me.sprInfo_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(3).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(3).Tag = "마감일자"
        Me.sprInfo_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprInfo_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(4).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(4).Tag = "수납일자"
        Me.sprInfo_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(4).Width = 35.0!
        Me.sprInfo_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(5).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(5).Tag = "종료일자"
        Me.sprInfo_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(5).Width = 70.0!
        Me.sprInfo_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInfo_Sheet1.Columns.Get(6).Label = "월금액"
        Me.sprInfo_Sheet1.Columns.Get(6).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(6).Tag = "월금액(간병비)"
        Me.sprInfo_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(6).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInfo_Sheet1.Columns.Get(7).Label = "일당금액"
        Me.sprInfo_Sheet1.Columns.Get(7).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(7).Tag = "일당금액(간병비)"
        Me.sprInfo_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(7).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInfo_Sheet1.Columns.Get(8).Label = "월금액"
        Me.sprInfo_Sheet1.Columns.Get(8).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(8).Tag = "월금액(기저귀)"
        Me.sprInfo_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(8).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInfo_Sheet1.Columns.Get(9).Label = "일당금액"
        Me.sprInfo_Sheet1.Columns.Get(9).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(9).Tag = "일당금액(기저귀)"
        Me.sprInfo_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(9).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInfo_Sheet1.Columns.Get(10).Label = "월금액"
        Me.sprInfo_Sheet1.Columns.Get(10).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(10).Tag = "월금액(기타)"
        Me.sprInfo_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(10).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprInfo_Sheet1.Columns.Get(11).Label = "일당금액"
        Me.sprInfo_Sheet1.Columns.Get(11).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(11).Tag = "일당금액(기타)"
        Me.sprInfo_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(11).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(12).Label = "이름"
        Me.sprInfo_Sheet1.Columns.Get(12).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(12).Tag = "이름(주보호자)"
        Me.sprInfo_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(12).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(13).Label = "연락처"
        Me.sprInfo_Sheet1.Columns.Get(13).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(13).Tag = "연락처(주보호자)"
        Me.sprInfo_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(13).Width = 85.0!
        Me.sprInfo_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(14).Label = "이름"
        Me.sprInfo_Sheet1.Columns.Get(14).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(14).Tag = "이름(부보호자)"
        Me.sprInfo_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(14).Width = 73.0!
        Me.sprInfo_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(15).Label = "연락처"
        Me.sprInfo_Sheet1.Columns.Get(15).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(15).Tag = "연락처(부보호자)"
        Me.sprInfo_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(15).Width = 85.0!
        Me.sprInfo_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(16).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(16).Tag = "마감방법"
        Me.sprInfo_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(16).Width = 70.0!
        Me.sprInfo_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(17).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(17).Tag = "참고사항"
        Me.sprInfo_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(17).Width = 100.0!
        Me.sprInfo_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(18).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(18).Tag = "간병비할인율"
        Me.sprInfo_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(18).Width = 51.0!
        Me.sprInfo_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(19).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(19).Tag = "기저귀할인율"
        Me.sprInfo_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(19).Width = 51.0!
        Me.sprInfo_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(20).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(20).Tag = "기타할인율"
        Me.sprInfo_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(20).Width = 51.0!
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprInfo_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtSex)
        Me.Panel4.Controls.Add(Me.txtBsCode)
        Me.Panel4.Controls.Add(Me.txtSuname)
        Me.Panel4.Controls.Add(Me.txtIbYmd)
        Me.Panel4.Controls.Add(Me.txtChart)
        Me.Panel4.Controls.Add(Me.LabelX28)
        Me.Panel4.Controls.Add(Me.LabelX27)
        Me.Panel4.Controls.Add(Me.LabelX26)
        Me.Panel4.Controls.Add(Me.LabelX25)
        Me.Panel4.Controls.Add(Me.LabelX29)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1082, 33)
        Me.Panel4.TabIndex = 0
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Location = New System.Drawing.Point(365, 5)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(50, 21)
        Me.txtSex.TabIndex = 3
        '
        'txtBsCode
        '
        '
        '
        '
        Me.txtBsCode.Border.Class = "TextBoxBorder"
        Me.txtBsCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBsCode.Location = New System.Drawing.Point(631, 5)
        Me.txtBsCode.Name = "txtBsCode"
        Me.txtBsCode.PreventEnterBeep = True
        Me.txtBsCode.ReadOnly = True
        Me.txtBsCode.Size = New System.Drawing.Size(114, 21)
        Me.txtBsCode.TabIndex = 5
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(216, 5)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(85, 21)
        Me.txtSuname.TabIndex = 2
        '
        'txtIbYmd
        '
        '
        '
        '
        Me.txtIbYmd.Border.Class = "TextBoxBorder"
        Me.txtIbYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbYmd.Location = New System.Drawing.Point(486, 5)
        Me.txtIbYmd.Name = "txtIbYmd"
        Me.txtIbYmd.PreventEnterBeep = True
        Me.txtIbYmd.ReadOnly = True
        Me.txtIbYmd.Size = New System.Drawing.Size(85, 21)
        Me.txtIbYmd.TabIndex = 4
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(71, 5)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(85, 21)
        Me.txtChart.TabIndex = 1
        '
        'LabelX28
        '
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(302, 6)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(60, 21)
        Me.LabelX28.TabIndex = 0
        Me.LabelX28.Text = "성/나이"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX27
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(565, 6)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(60, 21)
        Me.LabelX27.TabIndex = 0
        Me.LabelX27.Text = "병실"
        Me.LabelX27.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX26
        '
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(150, 6)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(60, 21)
        Me.LabelX26.TabIndex = 0
        Me.LabelX26.Text = "수진자명"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX25
        '
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(421, 6)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(60, 21)
        Me.LabelX25.TabIndex = 0
        Me.LabelX25.Text = "입원일자"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX29
        '
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(6, 6)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(60, 21)
        Me.LabelX29.TabIndex = 0
        Me.LabelX29.Text = "차트번호"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "개인별정보"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.sprChart)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1082, 280)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'sprChart
        '
        Me.sprChart.AccessibleDescription = ""
        Me.sprChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprChart.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprChart.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprChart.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprChart.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprChart.HorizontalScrollBar.TabIndex = 100
        Me.sprChart.Location = New System.Drawing.Point(0, 0)
        Me.sprChart.Name = "sprChart"
        Me.sprChart.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprChart_Sheet1})
        Me.sprChart.Size = New System.Drawing.Size(1082, 280)
        Me.sprChart.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprChart.TabIndex = 6
        Me.sprChart.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprChart.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprChart.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprChart.VerticalScrollBar.TabIndex = 101
        '
        'sprChart_Sheet1
        '
        Me.sprChart_Sheet1.Reset()
        Me.sprChart_Sheet1.SheetName = "Sheet1"
        Me.sprChart_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprChart_Sheet1.ColumnCount = 7
        Me.sprChart_Sheet1.RowCount = 1
        Me.sprChart_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprChart_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprChart_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입원일자"
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprChart_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Auto"
        Me.sprChart_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprChart_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprChart_Sheet1.Columns.Get(0).Locked = True
        Me.sprChart_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprChart_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprChart_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprChart_Sheet1.Columns.Get(1).Locked = True
        Me.sprChart_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprChart_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(2).Label = "성"
        Me.sprChart_Sheet1.Columns.Get(2).Locked = True
        Me.sprChart_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprChart_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(3).Label = "나이"
        Me.sprChart_Sheet1.Columns.Get(3).Locked = True
        Me.sprChart_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprChart_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(4).Label = "입원일자"
        Me.sprChart_Sheet1.Columns.Get(4).Locked = True
        Me.sprChart_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprChart_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(5).Label = "병실"
        Me.sprChart_Sheet1.Columns.Get(5).Locked = True
        Me.sprChart_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(5).Width = 100.0!
        Me.sprChart_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprChart_Sheet1.Columns.Get(6).Label = "Auto"
        Me.sprChart_Sheet1.Columns.Get(6).Locked = True
        Me.sprChart_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprChart_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprChart_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprChart_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprChart_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprChart_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprChart_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprChart_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprChart_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprChart_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprChart_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "일괄등록"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx3.Controls.Add(Me.pnlRight)
        Me.PanelEx3.Controls.Add(Me.Splitter1)
        Me.PanelEx3.Controls.Add(Me.pnlLeft)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(0, 41)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1082, 468)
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
        Me.pnlRight.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.pnlRight.Controls.Add(Me.LabelX1)
        Me.pnlRight.Controls.Add(Me.sprBohoja)
        Me.pnlRight.Controls.Add(Me.chkDay)
        Me.pnlRight.Controls.Add(Me.cmbVender)
        Me.pnlRight.Controls.Add(Me.Label1)
        Me.pnlRight.Controls.Add(Me.GroupBox4)
        Me.pnlRight.Controls.Add(Me.grpCare2)
        Me.pnlRight.Controls.Add(Me.grpCare1)
        Me.pnlRight.Controls.Add(Me.grpCare0)
        Me.pnlRight.Controls.Add(Me.txtLastYmd)
        Me.pnlRight.Controls.Add(Me.LabelX6)
        Me.pnlRight.Controls.Add(Me.cmbSnDay)
        Me.pnlRight.Controls.Add(Me.cmbCalDay)
        Me.pnlRight.Controls.Add(Me.cmbCalMethod)
        Me.pnlRight.Controls.Add(Me.LabelX5)
        Me.pnlRight.Controls.Add(Me.LabelX4)
        Me.pnlRight.Controls.Add(Me.cmbKind)
        Me.pnlRight.Controls.Add(Me.LabelX3)
        Me.pnlRight.Controls.Add(Me.dtpYmd)
        Me.pnlRight.Controls.Add(Me.LabelX2)
        Me.pnlRight.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRight.Location = New System.Drawing.Point(440, 0)
        Me.pnlRight.Name = "pnlRight"
        Me.pnlRight.Size = New System.Drawing.Size(642, 468)
        Me.pnlRight.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlRight.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnlRight.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnlRight.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlRight.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlRight.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlRight.Style.GradientAngle = 90
        Me.pnlRight.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(19, 159)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(60, 21)
        Me.LabelX1.TabIndex = 401
        Me.LabelX1.Text = "보호자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sprBohoja
        '
        Me.sprBohoja.AccessibleDescription = "sprBohoja, Sheet1, Row 0, Column 0, "
        Me.sprBohoja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprBohoja.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprBohoja.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBohoja.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprBohoja.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprBohoja.HorizontalScrollBar.TabIndex = 40
        Me.sprBohoja.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprBohoja.Location = New System.Drawing.Point(27, 180)
        Me.sprBohoja.Name = "sprBohoja"
        Me.sprBohoja.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBohoja_Sheet1})
        Me.sprBohoja.Size = New System.Drawing.Size(337, 83)
        Me.sprBohoja.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprBohoja.TabIndex = 400
        Me.sprBohoja.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBohoja.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprBohoja.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprBohoja.VerticalScrollBar.TabIndex = 41
        '
        'sprBohoja_Sheet1
        '
        Me.sprBohoja_Sheet1.Reset()
        Me.sprBohoja_Sheet1.SheetName = "Sheet1"
        Me.sprBohoja_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBohoja_Sheet1.ColumnCount = 3
        Me.sprBohoja_Sheet1.RowCount = 10
        Me.sprBohoja_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprBohoja_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprBohoja_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprBohoja_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "전화번호"
        Me.sprBohoja_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "관계"
        Me.sprBohoja_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprBohoja_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprBohoja_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBohoja_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprBohoja_Sheet1.Columns.Get(0).Tag = "이름"
        Me.sprBohoja_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBohoja_Sheet1.Columns.Get(0).Width = 90.0!
        Me.sprBohoja_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprBohoja_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBohoja_Sheet1.Columns.Get(1).Label = "전화번호"
        Me.sprBohoja_Sheet1.Columns.Get(1).Tag = "전화번호"
        Me.sprBohoja_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBohoja_Sheet1.Columns.Get(1).Width = 110.0!
        Me.sprBohoja_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprBohoja_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprBohoja_Sheet1.Columns.Get(2).Label = "관계"
        Me.sprBohoja_Sheet1.Columns.Get(2).Tag = "관계"
        Me.sprBohoja_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBohoja_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprBohoja_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprBohoja_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBohoja_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprBohoja_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBohoja_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprBohoja_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprBohoja_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBohoja_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'chkDay
        '
        Me.chkDay.AutoSize = True
        Me.chkDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDay.Location = New System.Drawing.Point(420, 13)
        Me.chkDay.Name = "chkDay"
        Me.chkDay.Size = New System.Drawing.Size(146, 18)
        Me.chkDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.chkDay.TabIndex = 3
        Me.chkDay.Text = "일약정금액 단위 계산"
        Me.chkDay.TextColor = System.Drawing.Color.Green
        '
        'cmbVender
        '
        Me.cmbVender.DisplayMember = "Text"
        Me.cmbVender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbVender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVender.FormattingEnabled = True
        Me.cmbVender.ItemHeight = 16
        Me.cmbVender.Location = New System.Drawing.Point(84, 40)
        Me.cmbVender.Name = "cmbVender"
        Me.cmbVender.Size = New System.Drawing.Size(195, 22)
        Me.cmbVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbVender.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtChamgo)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(378, 246)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(243, 208)
        Me.GroupBox4.TabIndex = 14
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "참고사항"
        '
        'txtChamgo
        '
        Me.txtChamgo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtChamgo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtChamgo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChamgo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtChamgo.Location = New System.Drawing.Point(7, 16)
        Me.txtChamgo.Name = "txtChamgo"
        Me.txtChamgo.Rtf = resources.GetString("txtChamgo.Rtf")
        Me.txtChamgo.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtChamgo.Size = New System.Drawing.Size(230, 186)
        Me.txtChamgo.TabIndex = 0
        '
        'grpCare2
        '
        Me.grpCare2.Controls.Add(Me.txtDcEtc)
        Me.grpCare2.Controls.Add(Me.txtEtcDayKumak)
        Me.grpCare2.Controls.Add(Me.LabelX21)
        Me.grpCare2.Controls.Add(Me.txtEtcKumak)
        Me.grpCare2.Controls.Add(Me.LabelX22)
        Me.grpCare2.Controls.Add(Me.LabelX23)
        Me.grpCare2.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.grpCare2.Location = New System.Drawing.Point(27, 391)
        Me.grpCare2.Name = "grpCare2"
        Me.grpCare2.Size = New System.Drawing.Size(337, 63)
        Me.grpCare2.TabIndex = 13
        Me.grpCare2.TabStop = False
        Me.grpCare2.Text = "기타 약정금액"
        '
        'txtDcEtc
        '
        '
        '
        '
        Me.txtDcEtc.Border.Class = "TextBoxBorder"
        Me.txtDcEtc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDcEtc.Location = New System.Drawing.Point(297, 20)
        Me.txtDcEtc.Name = "txtDcEtc"
        Me.txtDcEtc.PreventEnterBeep = True
        Me.txtDcEtc.Size = New System.Drawing.Size(30, 21)
        Me.txtDcEtc.TabIndex = 3
        Me.txtDcEtc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEtcDayKumak
        '
        '
        '
        '
        Me.txtEtcDayKumak.Border.Class = "TextBoxBorder"
        Me.txtEtcDayKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtcDayKumak.Location = New System.Drawing.Point(192, 20)
        Me.txtEtcDayKumak.Name = "txtEtcDayKumak"
        Me.txtEtcDayKumak.PreventEnterBeep = True
        Me.txtEtcDayKumak.Size = New System.Drawing.Size(60, 21)
        Me.txtEtcDayKumak.TabIndex = 2
        Me.txtEtcDayKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX21
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX21.Location = New System.Drawing.Point(249, 20)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(47, 21)
        Me.LabelX21.TabIndex = 0
        Me.LabelX21.Text = "할인율"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEtcKumak
        '
        '
        '
        '
        Me.txtEtcKumak.Border.Class = "TextBoxBorder"
        Me.txtEtcKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtcKumak.Location = New System.Drawing.Point(69, 21)
        Me.txtEtcKumak.Name = "txtEtcKumak"
        Me.txtEtcKumak.PreventEnterBeep = True
        Me.txtEtcKumak.Size = New System.Drawing.Size(79, 21)
        Me.txtEtcKumak.TabIndex = 1
        Me.txtEtcKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEtcKumak.WatermarkEnabled = False
        '
        'LabelX22
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.ForeColor = System.Drawing.Color.Black
        Me.LabelX22.Location = New System.Drawing.Point(123, 21)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(68, 21)
        Me.LabelX22.TabIndex = 0
        Me.LabelX22.Text = "일약정"
        Me.LabelX22.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX23
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.ForeColor = System.Drawing.Color.Black
        Me.LabelX23.Location = New System.Drawing.Point(19, 22)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(47, 21)
        Me.LabelX23.TabIndex = 0
        Me.LabelX23.Text = "월약정"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpCare1
        '
        Me.grpCare1.Controls.Add(Me.txtDcDaiper)
        Me.grpCare1.Controls.Add(Me.txtDaiperDayKumak)
        Me.grpCare1.Controls.Add(Me.LabelX18)
        Me.grpCare1.Controls.Add(Me.txtDaiperKumak)
        Me.grpCare1.Controls.Add(Me.LabelX19)
        Me.grpCare1.Controls.Add(Me.LabelX20)
        Me.grpCare1.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.grpCare1.Location = New System.Drawing.Point(27, 330)
        Me.grpCare1.Name = "grpCare1"
        Me.grpCare1.Size = New System.Drawing.Size(337, 56)
        Me.grpCare1.TabIndex = 12
        Me.grpCare1.TabStop = False
        Me.grpCare1.Text = "위생소모품 약정금액"
        '
        'txtDcDaiper
        '
        '
        '
        '
        Me.txtDcDaiper.Border.Class = "TextBoxBorder"
        Me.txtDcDaiper.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDcDaiper.Location = New System.Drawing.Point(297, 20)
        Me.txtDcDaiper.Name = "txtDcDaiper"
        Me.txtDcDaiper.PreventEnterBeep = True
        Me.txtDcDaiper.Size = New System.Drawing.Size(30, 21)
        Me.txtDcDaiper.TabIndex = 3
        Me.txtDcDaiper.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDaiperDayKumak
        '
        '
        '
        '
        Me.txtDaiperDayKumak.Border.Class = "TextBoxBorder"
        Me.txtDaiperDayKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDaiperDayKumak.Location = New System.Drawing.Point(192, 20)
        Me.txtDaiperDayKumak.Name = "txtDaiperDayKumak"
        Me.txtDaiperDayKumak.PreventEnterBeep = True
        Me.txtDaiperDayKumak.Size = New System.Drawing.Size(60, 21)
        Me.txtDaiperDayKumak.TabIndex = 2
        Me.txtDaiperDayKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX18
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX18.Location = New System.Drawing.Point(249, 20)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(47, 21)
        Me.LabelX18.TabIndex = 0
        Me.LabelX18.Text = "할인율"
        Me.LabelX18.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDaiperKumak
        '
        '
        '
        '
        Me.txtDaiperKumak.Border.Class = "TextBoxBorder"
        Me.txtDaiperKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDaiperKumak.Location = New System.Drawing.Point(69, 21)
        Me.txtDaiperKumak.Name = "txtDaiperKumak"
        Me.txtDaiperKumak.PreventEnterBeep = True
        Me.txtDaiperKumak.Size = New System.Drawing.Size(79, 21)
        Me.txtDaiperKumak.TabIndex = 1
        Me.txtDaiperKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDaiperKumak.WatermarkEnabled = False
        '
        'LabelX19
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.ForeColor = System.Drawing.Color.Black
        Me.LabelX19.Location = New System.Drawing.Point(123, 21)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(68, 21)
        Me.LabelX19.TabIndex = 0
        Me.LabelX19.Text = "일약정"
        Me.LabelX19.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX20
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.ForeColor = System.Drawing.Color.Black
        Me.LabelX20.Location = New System.Drawing.Point(19, 22)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(47, 21)
        Me.LabelX20.TabIndex = 0
        Me.LabelX20.Text = "월약정"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'grpCare0
        '
        Me.grpCare0.Controls.Add(Me.txtDcCare)
        Me.grpCare0.Controls.Add(Me.txtCareDayKumak)
        Me.grpCare0.Controls.Add(Me.LabelX17)
        Me.grpCare0.Controls.Add(Me.txtCareKumak)
        Me.grpCare0.Controls.Add(Me.LabelX15)
        Me.grpCare0.Controls.Add(Me.LabelX16)
        Me.grpCare0.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.grpCare0.Location = New System.Drawing.Point(27, 268)
        Me.grpCare0.Name = "grpCare0"
        Me.grpCare0.Size = New System.Drawing.Size(337, 56)
        Me.grpCare0.TabIndex = 11
        Me.grpCare0.TabStop = False
        Me.grpCare0.Text = "간병비 약정금액"
        '
        'txtDcCare
        '
        '
        '
        '
        Me.txtDcCare.Border.Class = "TextBoxBorder"
        Me.txtDcCare.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDcCare.Location = New System.Drawing.Point(297, 20)
        Me.txtDcCare.Name = "txtDcCare"
        Me.txtDcCare.PreventEnterBeep = True
        Me.txtDcCare.Size = New System.Drawing.Size(30, 21)
        Me.txtDcCare.TabIndex = 3
        Me.txtDcCare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCareDayKumak
        '
        '
        '
        '
        Me.txtCareDayKumak.Border.Class = "TextBoxBorder"
        Me.txtCareDayKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareDayKumak.Location = New System.Drawing.Point(192, 20)
        Me.txtCareDayKumak.Name = "txtCareDayKumak"
        Me.txtCareDayKumak.PreventEnterBeep = True
        Me.txtCareDayKumak.Size = New System.Drawing.Size(60, 21)
        Me.txtCareDayKumak.TabIndex = 2
        Me.txtCareDayKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX17
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX17.Location = New System.Drawing.Point(249, 20)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(47, 21)
        Me.LabelX17.TabIndex = 0
        Me.LabelX17.Text = "할인율"
        Me.LabelX17.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCareKumak
        '
        '
        '
        '
        Me.txtCareKumak.Border.Class = "TextBoxBorder"
        Me.txtCareKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareKumak.Location = New System.Drawing.Point(69, 21)
        Me.txtCareKumak.Name = "txtCareKumak"
        Me.txtCareKumak.PreventEnterBeep = True
        Me.txtCareKumak.Size = New System.Drawing.Size(79, 21)
        Me.txtCareKumak.TabIndex = 1
        Me.txtCareKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCareKumak.WatermarkEnabled = False
        '
        'LabelX15
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.ForeColor = System.Drawing.Color.Black
        Me.LabelX15.Location = New System.Drawing.Point(123, 21)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(68, 21)
        Me.LabelX15.TabIndex = 0
        Me.LabelX15.Text = "일약정"
        Me.LabelX15.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.ForeColor = System.Drawing.Color.Black
        Me.LabelX16.Location = New System.Drawing.Point(19, 22)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(47, 21)
        Me.LabelX16.TabIndex = 0
        Me.LabelX16.Text = "월약정"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtLastYmd
        '
        '
        '
        '
        Me.txtLastYmd.Border.Class = "TextBoxBorder"
        Me.txtLastYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtLastYmd.Location = New System.Drawing.Point(308, 12)
        Me.txtLastYmd.Name = "txtLastYmd"
        Me.txtLastYmd.PreventEnterBeep = True
        Me.txtLastYmd.ReadOnly = True
        Me.txtLastYmd.Size = New System.Drawing.Size(100, 21)
        Me.txtLastYmd.TabIndex = 2
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(230, 12)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(75, 20)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "종료일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbSnDay
        '
        Me.cmbSnDay.DisplayMember = "Text"
        Me.cmbSnDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSnDay.FormattingEnabled = True
        Me.cmbSnDay.ItemHeight = 15
        Me.cmbSnDay.Location = New System.Drawing.Point(84, 128)
        Me.cmbSnDay.Name = "cmbSnDay"
        Me.cmbSnDay.Size = New System.Drawing.Size(89, 21)
        Me.cmbSnDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbSnDay.TabIndex = 8
        '
        'cmbCalDay
        '
        Me.cmbCalDay.DisplayMember = "Text"
        Me.cmbCalDay.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCalDay.FormattingEnabled = True
        Me.cmbCalDay.ItemHeight = 15
        Me.cmbCalDay.Location = New System.Drawing.Point(179, 99)
        Me.cmbCalDay.Name = "cmbCalDay"
        Me.cmbCalDay.Size = New System.Drawing.Size(65, 21)
        Me.cmbCalDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbCalDay.TabIndex = 7
        '
        'cmbCalMethod
        '
        Me.cmbCalMethod.DisplayMember = "Text"
        Me.cmbCalMethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCalMethod.FormattingEnabled = True
        Me.cmbCalMethod.ItemHeight = 15
        Me.cmbCalMethod.Location = New System.Drawing.Point(84, 99)
        Me.cmbCalMethod.Name = "cmbCalMethod"
        Me.cmbCalMethod.Size = New System.Drawing.Size(89, 21)
        Me.cmbCalMethod.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbCalMethod.TabIndex = 6
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(19, 128)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(60, 21)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "수납일자"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(19, 99)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(60, 21)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "마감일자"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbKind
        '
        Me.cmbKind.DisplayMember = "Text"
        Me.cmbKind.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKind.FormattingEnabled = True
        Me.cmbKind.ItemHeight = 15
        Me.cmbKind.Location = New System.Drawing.Point(84, 70)
        Me.cmbKind.Name = "cmbKind"
        Me.cmbKind.Size = New System.Drawing.Size(120, 21)
        Me.cmbKind.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.cmbKind.TabIndex = 5
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(19, 70)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(60, 21)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "종류"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dtpYmd
        '
        '
        '
        '
        Me.dtpYmd.AllowEmptyState = False
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(84, 12)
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
        Me.dtpYmd.Size = New System.Drawing.Size(120, 21)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.dtpYmd.TabIndex = 1
        Me.dtpYmd.Value = New Date(2018, 7, 12, 20, 23, 52, 984)
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(19, 13)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(60, 20)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "적용일자"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(437, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 468)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'pnlLeft
        '
        Me.pnlLeft.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlLeft.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.pnlLeft.Controls.Add(Me.sprList)
        Me.pnlLeft.Controls.Add(Me.PanelEx4)
        Me.pnlLeft.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlLeft.Location = New System.Drawing.Point(0, 0)
        Me.pnlLeft.Name = "pnlLeft"
        Me.pnlLeft.Size = New System.Drawing.Size(437, 468)
        Me.pnlLeft.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlLeft.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlLeft.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlLeft.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlLeft.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlLeft.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlLeft.Style.GradientAngle = 90
        Me.pnlLeft.TabIndex = 0
        Me.pnlLeft.Text = "PanelEx2"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = ""
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprList.HorizontalScrollBar.TabIndex = 118
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprList.Location = New System.Drawing.Point(0, 32)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(437, 436)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 0
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.sprList.VerticalScrollBar.TabIndex = 119
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 7
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "Auto"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "성"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 35.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "입원일자"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "Auto"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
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
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.PanelEx4.Controls.Add(Me.dtpDate)
        Me.PanelEx4.Controls.Add(Me.LabelX24)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(437, 32)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 0
        '
        'dtpDate
        '
        '
        '
        '
        Me.dtpDate.AllowEmptyState = False
        Me.dtpDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpDate.ButtonDropDown.Visible = True
        Me.dtpDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtpDate.IsPopupCalendarOpen = False
        Me.dtpDate.Location = New System.Drawing.Point(74, 5)
        '
        '
        '
        Me.dtpDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDate.MonthCalendar.DisplayMonth = New Date(2018, 7, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpDate.MonthCalendar.TodayButtonVisible = True
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(145, 21)
        Me.dtpDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.dtpDate.TabIndex = 1
        Me.dtpDate.Value = New Date(2018, 7, 12, 20, 23, 52, 0)
        '
        'LabelX24
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(4, 6)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(65, 21)
        Me.LabelX24.TabIndex = 0
        Me.LabelX24.Text = "기준일자"
        Me.LabelX24.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제, Me.선택추가, Me.이전입원수납})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(147, 70)
        '
        '삭제
        '
        Me.삭제.Name = "삭제"
        Me.삭제.Size = New System.Drawing.Size(146, 22)
        Me.삭제.Text = "삭제"
        '
        '선택추가
        '
        Me.선택추가.Name = "선택추가"
        Me.선택추가.Size = New System.Drawing.Size(146, 22)
        Me.선택추가.Text = "선택추가"
        '
        '이전입원수납
        '
        Me.이전입원수납.Name = "이전입원수납"
        Me.이전입원수납.Size = New System.Drawing.Size(146, 22)
        Me.이전입원수납.Text = "이전입원수납"
        Me.이전입원수납.Visible = False
        '
        'frmCareInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1082, 817)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "환자별 기본 정보"
        Me.PanelEx1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        CType(Me.tabBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBase.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInfo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprChart_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.pnlRight.ResumeLayout(False)
        Me.pnlRight.PerformLayout()
        CType(Me.sprBohoja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBohoja_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.grpCare2.ResumeLayout(False)
        Me.grpCare1.ResumeLayout(False)
        Me.grpCare0.ResumeLayout(False)
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLeft.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.dtpDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
