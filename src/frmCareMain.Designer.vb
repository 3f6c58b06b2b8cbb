Partial Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Red), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareMain))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnEtc = New DevComponents.DotNetBar.ButtonX()
        Me.btnBatchList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBatchCareList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPbAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAdvenceList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBase = New DevComponents.DotNetBar.ButtonX()
        Me.btnPatientBase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnInitial = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPaymnetVender = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExcel = New DevComponents.DotNetBar.ButtonItem()
        Me.btnBatch = New DevComponents.DotNetBar.ButtonX()
        Me.btnOneGaesan = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExceptGaesan = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTongjang = New DevComponents.DotNetBar.ButtonX()
        Me.btnGB = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnManager = New DevComponents.DotNetBar.ButtonX()
        Me.btnManagement = New DevComponents.DotNetBar.ButtonItem()
        Me.btnVender = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPgSet = New DevComponents.DotNetBar.ButtonItem()
        Me.BtnDataTranse = New DevComponents.DotNetBar.ButtonItem()
        Me.btnform = New DevComponents.DotNetBar.ButtonX()
        Me.btnFormList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.lbSubject = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_대기 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.chkUnkonwn = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbVender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSection = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.pnl2 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel2 = New cspControls.Common.View.GroupPanel()
        Me.txtCareKumak3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.txtCareKumak0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.txtCareKumak1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.txtCareKumak2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.gbTongJang = New cspControls.Common.View.GroupPanel()
        Me.txtBankKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.txtPerson = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbBank = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.dtiBankDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkBank = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAdvanceMinusCare = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txtEtcKumak3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.txtEtcKumak0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEtcKumak1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEtcKumak2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.txtDaiperKumak3 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.txtDaiperKumak0 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDaiperKumak1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtDaiperKumak2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.pnl1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnPrtSet = New DevComponents.DotNetBar.ButtonX()
        Me.lbLogOut = New DevComponents.DotNetBar.LabelX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBaseChamgo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.txtIbYmd = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX43 = New DevComponents.DotNetBar.LabelX()
        Me.btnPSunapDel = New DevComponents.DotNetBar.ButtonX()
        Me.btnPSunap = New DevComponents.DotNetBar.ButtonX()
        Me.txtCareRest = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAdvanceKumak = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtBscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSexNai = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtItChamgo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnSunapPrt = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.btnSunap = New DevComponents.DotNetBar.ButtonX()
        Me.dtiSnYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.sprBatch_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprBatch = New FarPoint.Win.Spread.FpSpread()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.환자내역 = New System.Windows.Forms.ToolStripMenuItem()
        Me.청구서내역 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrLog = New System.Windows.Forms.Timer(Me.components)
        Me.ctmsBatch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.거래처변환 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupPanel3 = New cspControls.Common.View.GroupPanel()
        Me.GroupPanel1 = New cspControls.Common.View.GroupPanel()
        Me.GroupPanel4 = New cspControls.Common.View.GroupPanel()
        Me.txtBigo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx5.SuspendLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl2.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.gbTongJang.SuspendLayout()
        CType(Me.dtiBankDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl1.SuspendLayout()
        CType(Me.dtiSnYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBatch_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        Me.ctmsBatch.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.lbSubject)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1451, 36)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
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
        Me.FlowLayoutPanel1.Controls.Add(Me.btnEtc)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnBase)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnBatch)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnTongjang)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnGB)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSearch)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnManager)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnform)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(466, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(985, 36)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.Location = New System.Drawing.Point(891, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(94, 36)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 15.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnEtc
        '
        Me.btnEtc.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnEtc.AutoExpandOnClick = True
        Me.btnEtc.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnEtc.Location = New System.Drawing.Point(797, 0)
        Me.btnEtc.Margin = New System.Windows.Forms.Padding(0)
        Me.btnEtc.Name = "btnEtc"
        Me.btnEtc.Size = New System.Drawing.Size(94, 36)
        Me.btnEtc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnEtc.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnBatchList, Me.btnBatchCareList, Me.btnPbAdd, Me.btnAdvenceList})
        Me.btnEtc.Symbol = ChrW(&HF0AE)
        Me.btnEtc.SymbolSize = 15.0!
        Me.btnEtc.TabIndex = 0
        Me.btnEtc.Text = "기타"
        Me.btnEtc.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnBatchList
        '
        Me.btnBatchList.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBatchList.GlobalItem = False
        Me.btnBatchList.Name = "btnBatchList"
        Me.btnBatchList.Text = "환자별 수납현황"
        '
        'btnBatchCareList
        '
        Me.btnBatchCareList.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBatchCareList.GlobalItem = False
        Me.btnBatchCareList.Name = "btnBatchCareList"
        Me.btnBatchCareList.Text = "케어금액 수납리스트"
        '
        'btnPbAdd
        '
        Me.btnPbAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPbAdd.GlobalItem = False
        Me.btnPbAdd.Name = "btnPbAdd"
        Me.btnPbAdd.Text = "통장 정보 추가"
        '
        'btnAdvenceList
        '
        Me.btnAdvenceList.GlobalItem = False
        Me.btnAdvenceList.Name = "btnAdvenceList"
        Me.btnAdvenceList.Text = "선납금액 리스트"
        '
        'btnBase
        '
        Me.btnBase.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBase.AutoExpandOnClick = True
        Me.btnBase.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBase.Location = New System.Drawing.Point(703, 0)
        Me.btnBase.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBase.Name = "btnBase"
        Me.btnBase.Size = New System.Drawing.Size(94, 36)
        Me.btnBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnBase.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPatientBase, Me.btnInitial, Me.btnPaymnetVender, Me.btnExcel})
        Me.btnBase.Symbol = ChrW(&HF1B3)
        Me.btnBase.SymbolSize = 15.0!
        Me.btnBase.TabIndex = 0
        Me.btnBase.Text = "기초"
        Me.btnBase.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnPatientBase
        '
        Me.btnPatientBase.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPatientBase.GlobalItem = False
        Me.btnPatientBase.Name = "btnPatientBase"
        Me.btnPatientBase.Text = "환자별 기본정보"
        '
        'btnInitial
        '
        Me.btnInitial.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnInitial.GlobalItem = False
        Me.btnInitial.Name = "btnInitial"
        Me.btnInitial.Text = "환자별초기미납금액등록"
        '
        'btnPaymnetVender
        '
        Me.btnPaymnetVender.GlobalItem = False
        Me.btnPaymnetVender.Name = "btnPaymnetVender"
        Me.btnPaymnetVender.Text = "환자별 거래처 등록"
        '
        'btnExcel
        '
        Me.btnExcel.GlobalItem = False
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Text = "엑셀일괄입력"
        '
        'btnBatch
        '
        Me.btnBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBatch.Location = New System.Drawing.Point(609, 0)
        Me.btnBatch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(94, 36)
        Me.btnBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnBatch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOneGaesan, Me.btnExceptGaesan})
        Me.btnBatch.Symbol = ChrW(&HF1C9)
        Me.btnBatch.SymbolSize = 15.0!
        Me.btnBatch.TabIndex = 0
        Me.btnBatch.Text = "일괄계산"
        Me.btnBatch.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnOneGaesan
        '
        Me.btnOneGaesan.GlobalItem = False
        Me.btnOneGaesan.Name = "btnOneGaesan"
        Me.btnOneGaesan.Text = "환자별 계산"
        '
        'btnExceptGaesan
        '
        Me.btnExceptGaesan.GlobalItem = False
        Me.btnExceptGaesan.Name = "btnExceptGaesan"
        Me.btnExceptGaesan.Text = "환자별 해당일 계산"
        Me.btnExceptGaesan.Visible = False
        '
        'btnTongjang
        '
        Me.btnTongjang.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnTongjang.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnTongjang.Location = New System.Drawing.Point(515, 0)
        Me.btnTongjang.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTongjang.Name = "btnTongjang"
        Me.btnTongjang.Size = New System.Drawing.Size(94, 36)
        Me.btnTongjang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnTongjang.Symbol = ChrW(&HF159)
        Me.btnTongjang.SymbolSize = 15.0!
        Me.btnTongjang.TabIndex = 0
        Me.btnTongjang.Text = "통장내역"
        Me.btnTongjang.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnGB
        '
        Me.btnGB.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnGB.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnGB.Location = New System.Drawing.Point(421, 0)
        Me.btnGB.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGB.Name = "btnGB"
        Me.btnGB.Size = New System.Drawing.Size(94, 36)
        Me.btnGB.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnGB.Symbol = ChrW(&HF02D)
        Me.btnGB.SymbolSize = 15.0!
        Me.btnGB.TabIndex = 0
        Me.btnGB.Text = "수납내역"
        Me.btnGB.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(327, 0)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 36)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnCancel.Symbol = ChrW(&HF01E)
        Me.btnCancel.SymbolSize = 15.0!
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(233, 0)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(94, 36)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSearch.Symbol = ChrW(&HF01D)
        Me.btnSearch.SymbolSize = 15.0!
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "조회"
        Me.btnSearch.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.btnSearch.Visible = False
        '
        'btnManager
        '
        Me.btnManager.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnManager.AutoExpandOnClick = True
        Me.btnManager.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnManager.Location = New System.Drawing.Point(139, 0)
        Me.btnManager.Margin = New System.Windows.Forms.Padding(0)
        Me.btnManager.Name = "btnManager"
        Me.btnManager.Size = New System.Drawing.Size(94, 36)
        Me.btnManager.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnManager.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnManagement, Me.btnVender, Me.btnPgSet, Me.BtnDataTranse})
        Me.btnManager.Symbol = ChrW(&HF013)
        Me.btnManager.SymbolSize = 15.0!
        Me.btnManager.TabIndex = 0
        Me.btnManager.Text = "관리"
        Me.btnManager.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnManagement
        '
        Me.btnManagement.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnManagement.GlobalItem = False
        Me.btnManagement.Name = "btnManagement"
        Me.btnManagement.Text = "사용자 관리"
        '
        'btnVender
        '
        Me.btnVender.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnVender.GlobalItem = False
        Me.btnVender.Name = "btnVender"
        Me.btnVender.Text = "거래처 관리"
        '
        'btnPgSet
        '
        Me.btnPgSet.GlobalItem = False
        Me.btnPgSet.Name = "btnPgSet"
        Me.btnPgSet.Text = "프로그램 설정"
        '
        'BtnDataTranse
        '
        Me.BtnDataTranse.GlobalItem = False
        Me.BtnDataTranse.Name = "BtnDataTranse"
        Me.BtnDataTranse.Text = "데이터 변환"
        Me.BtnDataTranse.Visible = False
        '
        'btnform
        '
        Me.btnform.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnform.AutoExpandOnClick = True
        Me.btnform.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnform.Location = New System.Drawing.Point(45, 0)
        Me.btnform.Margin = New System.Windows.Forms.Padding(0)
        Me.btnform.Name = "btnform"
        Me.btnform.Size = New System.Drawing.Size(94, 36)
        Me.btnform.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnform.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnFormList, Me.btnFormAdd})
        Me.btnform.Symbol = ChrW(&HF0C5)
        Me.btnform.SymbolSize = 15.0!
        Me.btnform.TabIndex = 0
        Me.btnform.Text = "서식"
        Me.btnform.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnFormList
        '
        Me.btnFormList.GlobalItem = False
        Me.btnFormList.Name = "btnFormList"
        Me.btnFormList.Text = "서식리스트"
        '
        'btnFormAdd
        '
        Me.btnFormAdd.GlobalItem = False
        Me.btnFormAdd.Name = "btnFormAdd"
        Me.btnFormAdd.Text = "서식등록"
        '
        'lbSubject
        '
        Me.lbSubject.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbSubject.Dock = System.Windows.Forms.DockStyle.Left
        Me.lbSubject.Font = New System.Drawing.Font("맑은 고딕", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbSubject.Location = New System.Drawing.Point(0, 0)
        Me.lbSubject.Name = "lbSubject"
        Me.lbSubject.Size = New System.Drawing.Size(146, 36)
        Me.lbSubject.TabIndex = 0
        Me.lbSubject.Text = "입원 케어 수납"
        Me.lbSubject.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx4.Controls.Add(Me.sprList)
        Me.PanelEx4.Controls.Add(Me.PanelEx5)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(799, 578)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 1
        Me.PanelEx4.Text = "PanelEx4"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 대기, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprList.Location = New System.Drawing.Point(0, 36)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_대기})
        Me.sprList.Size = New System.Drawing.Size(799, 542)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 0
        Me.sprList.TabStripInsertTab = False
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprList_대기
        '
        Me.sprList_대기.Reset()
        Me.sprList_대기.SheetName = "대기"
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_대기.ColumnCount = 9
        Me.sprList_대기.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_대기.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_대기.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 4).Value = "입원일자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 6).Value = "퇴원일자"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 7).Value = "케어미납금"
        Me.sprList_대기.ColumnHeader.Cells.Get(0, 8).Value = "전체미납금"
        Me.sprList_대기.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_대기.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_대기.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ColumnHeader.Rows.Get(0).Height = 25.0!
        Me.sprList_대기.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(0).Label = "차트번호"
        Me.sprList_대기.Columns.Get(0).Locked = True
        Me.sprList_대기.Columns.Get(0).Tag = "차트번호"
        Me.sprList_대기.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.Columns.Get(0).Width = 85.0!
        Me.sprList_대기.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(1).Label = "수진자명"
        Me.sprList_대기.Columns.Get(1).Locked = True
        Me.sprList_대기.Columns.Get(1).Tag = "수진자명"
        Me.sprList_대기.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(1).Width = 90.0!
        Me.sprList_대기.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(2).Label = "성"
        Me.sprList_대기.Columns.Get(2).Locked = True
        Me.sprList_대기.Columns.Get(2).Tag = "성"
        Me.sprList_대기.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(2).Width = 35.0!
        Me.sprList_대기.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Label = "나이"
        Me.sprList_대기.Columns.Get(3).Locked = True
        Me.sprList_대기.Columns.Get(3).Tag = "나이"
        Me.sprList_대기.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(3).Width = 45.0!
        Me.sprList_대기.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Label = "입원일자"
        Me.sprList_대기.Columns.Get(4).Locked = True
        Me.sprList_대기.Columns.Get(4).Tag = "입원일자"
        Me.sprList_대기.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(4).Width = 95.0!
        Me.sprList_대기.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Label = "병실"
        Me.sprList_대기.Columns.Get(5).Locked = True
        Me.sprList_대기.Columns.Get(5).Tag = "병실"
        Me.sprList_대기.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(5).Width = 115.0!
        Me.sprList_대기.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Label = "퇴원일자"
        Me.sprList_대기.Columns.Get(6).Locked = True
        Me.sprList_대기.Columns.Get(6).Tag = "퇴원일자"
        Me.sprList_대기.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(6).Width = 95.0!
        Me.sprList_대기.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_대기.Columns.Get(7).Label = "케어미납금"
        Me.sprList_대기.Columns.Get(7).Locked = True
        Me.sprList_대기.Columns.Get(7).Tag = "케어미납금"
        Me.sprList_대기.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(7).Width = 90.0!
        Me.sprList_대기.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_대기.Columns.Get(8).Label = "전체미납금"
        Me.sprList_대기.Columns.Get(8).Locked = True
        Me.sprList_대기.Columns.Get(8).Tag = "전체미납금"
        Me.sprList_대기.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_대기.Columns.Get(8).Width = 90.0!
        Me.sprList_대기.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.DefaultStyle.Locked = False
        Me.sprList_대기.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_대기.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.Locked = False
        Me.sprList_대기.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_대기.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.Locked = False
        Me.sprList_대기.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_대기.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.RowHeader.Columns.Default.Resizable = False
        Me.sprList_대기.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.Locked = False
        Me.sprList_대기.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_대기.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_대기.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_대기.SheetCornerStyle.Locked = False
        Me.sprList_대기.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_대기.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_대기.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_대기.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx5.Controls.Add(Me.chkUnkonwn)
        Me.PanelEx5.Controls.Add(Me.cmbVender)
        Me.PanelEx5.Controls.Add(Me.Label1)
        Me.PanelEx5.Controls.Add(Me.cmbSection)
        Me.PanelEx5.Controls.Add(Me.dtiYmd)
        Me.PanelEx5.Controls.Add(Me.LabelX12)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(799, 36)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 0
        '
        'chkUnkonwn
        '
        Me.chkUnkonwn.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkUnkonwn.Location = New System.Drawing.Point(684, 6)
        Me.chkUnkonwn.Name = "chkUnkonwn"
        Me.chkUnkonwn.Size = New System.Drawing.Size(89, 23)
        Me.chkUnkonwn.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkUnkonwn.TabIndex = 4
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
        Me.cmbVender.Location = New System.Drawing.Point(485, 7)
        Me.cmbVender.Name = "cmbVender"
        Me.cmbVender.Size = New System.Drawing.Size(193, 22)
        Me.cmbVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbVender.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(441, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "거래처"
        '
        'cmbSection
        '
        Me.cmbSection.DisplayMember = "Text"
        Me.cmbSection.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSection.FormattingEnabled = True
        Me.cmbSection.ItemHeight = 16
        Me.cmbSection.Location = New System.Drawing.Point(256, 7)
        Me.cmbSection.Name = "cmbSection"
        Me.cmbSection.Size = New System.Drawing.Size(143, 22)
        Me.cmbSection.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSection.TabIndex = 2
        '
        'dtiYmd
        '
        '
        '
        '
        Me.dtiYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtiYmd.ButtonDropDown.Visible = True
        Me.dtiYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
        Me.dtiYmd.IsPopupCalendarOpen = False
        Me.dtiYmd.Location = New System.Drawing.Point(112, 7)
        '
        '
        '
        Me.dtiYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(138, 21)
        Me.dtiYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiYmd.TabIndex = 1
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(26, 10)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(80, 18)
        Me.LabelX12.TabIndex = 0
        Me.LabelX12.Text = "수납예정일자"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnl2
        '
        Me.pnl2.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnl2.Controls.Add(Me.GroupPanel4)
        Me.pnl2.Controls.Add(Me.GroupPanel1)
        Me.pnl2.Controls.Add(Me.GroupPanel2)
        Me.pnl2.Controls.Add(Me.gbTongJang)
        Me.pnl2.Controls.Add(Me.GroupPanel3)
        Me.pnl2.Controls.Add(Me.chkBank)
        Me.pnl2.Controls.Add(Me.chkAdvanceMinusCare)
        Me.pnl2.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl2.Location = New System.Drawing.Point(0, 260)
        Me.pnl2.Name = "pnl2"
        Me.pnl2.Size = New System.Drawing.Size(649, 318)
        Me.pnl2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl2.Style.GradientAngle = 90
        Me.pnl2.TabIndex = 3
        Me.pnl2.TabStop = True
        '
        'GroupPanel2
        '
        Me.GroupPanel2.BackColor = System.Drawing.Color.White
        Me.GroupPanel2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.GroupPanel2.Controls.Add(Me.txtCareKumak3)
        Me.GroupPanel2.Controls.Add(Me.LabelX34)
        Me.GroupPanel2.Controls.Add(Me.LabelX28)
        Me.GroupPanel2.Controls.Add(Me.txtCareKumak0)
        Me.GroupPanel2.Controls.Add(Me.LabelX29)
        Me.GroupPanel2.Controls.Add(Me.txtCareKumak1)
        Me.GroupPanel2.Controls.Add(Me.LabelX33)
        Me.GroupPanel2.Controls.Add(Me.txtCareKumak2)
        Me.GroupPanel2.Location = New System.Drawing.Point(18, 161)
        Me.GroupPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(201, 129)
        Me.GroupPanel2.TabIndex = 5
        Me.GroupPanel2.Title = "간병비 수납"
        Me.GroupPanel2.TitleAlignment = cspControls.Common.Model.HorizontalAlginment.Left
        Me.GroupPanel2.TitleLeft = 5
        '
        'txtCareKumak3
        '
        '
        '
        '
        Me.txtCareKumak3.Border.Class = "TextBoxBorder"
        Me.txtCareKumak3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareKumak3.Location = New System.Drawing.Point(79, 99)
        Me.txtCareKumak3.Name = "txtCareKumak3"
        Me.txtCareKumak3.PreventEnterBeep = True
        Me.txtCareKumak3.ReadOnly = True
        Me.txtCareKumak3.Size = New System.Drawing.Size(110, 21)
        Me.txtCareKumak3.TabIndex = 4
        Me.txtCareKumak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX34
        '
        Me.LabelX34.BackColor = System.Drawing.Color.Transparent
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.Location = New System.Drawing.Point(7, 102)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(68, 18)
        Me.LabelX34.TabIndex = 0
        Me.LabelX34.Text = "선할인금액"
        Me.LabelX34.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX28
        '
        Me.LabelX28.BackColor = System.Drawing.Color.Transparent
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.Location = New System.Drawing.Point(7, 21)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(68, 18)
        Me.LabelX28.TabIndex = 0
        Me.LabelX28.Text = "현금금액"
        Me.LabelX28.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCareKumak0
        '
        '
        '
        '
        Me.txtCareKumak0.Border.Class = "TextBoxBorder"
        Me.txtCareKumak0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareKumak0.Location = New System.Drawing.Point(79, 18)
        Me.txtCareKumak0.Name = "txtCareKumak0"
        Me.txtCareKumak0.PreventEnterBeep = True
        Me.txtCareKumak0.Size = New System.Drawing.Size(110, 21)
        Me.txtCareKumak0.TabIndex = 1
        Me.txtCareKumak0.Tag = "간병비"
        Me.txtCareKumak0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX29
        '
        Me.LabelX29.BackColor = System.Drawing.Color.Transparent
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.Location = New System.Drawing.Point(7, 48)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(68, 18)
        Me.LabelX29.TabIndex = 0
        Me.LabelX29.Text = "카드금액"
        Me.LabelX29.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCareKumak1
        '
        '
        '
        '
        Me.txtCareKumak1.Border.Class = "TextBoxBorder"
        Me.txtCareKumak1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareKumak1.Location = New System.Drawing.Point(79, 45)
        Me.txtCareKumak1.Name = "txtCareKumak1"
        Me.txtCareKumak1.PreventEnterBeep = True
        Me.txtCareKumak1.Size = New System.Drawing.Size(110, 21)
        Me.txtCareKumak1.TabIndex = 2
        Me.txtCareKumak1.Tag = "간병비"
        Me.txtCareKumak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX33
        '
        Me.LabelX33.BackColor = System.Drawing.Color.Transparent
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.Location = New System.Drawing.Point(7, 75)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(68, 18)
        Me.LabelX33.TabIndex = 0
        Me.LabelX33.Text = "할인금액"
        Me.LabelX33.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtCareKumak2
        '
        '
        '
        '
        Me.txtCareKumak2.Border.Class = "TextBoxBorder"
        Me.txtCareKumak2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareKumak2.Location = New System.Drawing.Point(79, 72)
        Me.txtCareKumak2.Name = "txtCareKumak2"
        Me.txtCareKumak2.PreventEnterBeep = True
        Me.txtCareKumak2.Size = New System.Drawing.Size(110, 21)
        Me.txtCareKumak2.TabIndex = 3
        Me.txtCareKumak2.Tag = "간병비"
        Me.txtCareKumak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'gbTongJang
        '
        Me.gbTongJang.BackColor = System.Drawing.Color.White
        Me.gbTongJang.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.gbTongJang.Controls.Add(Me.txtBankKumak)
        Me.gbTongJang.Controls.Add(Me.LabelX26)
        Me.gbTongJang.Controls.Add(Me.LabelX23)
        Me.gbTongJang.Controls.Add(Me.txtPerson)
        Me.gbTongJang.Controls.Add(Me.cmbBank)
        Me.gbTongJang.Controls.Add(Me.LabelX25)
        Me.gbTongJang.Controls.Add(Me.LabelX24)
        Me.gbTongJang.Controls.Add(Me.dtiBankDate)
        Me.gbTongJang.Location = New System.Drawing.Point(18, 59)
        Me.gbTongJang.Margin = New System.Windows.Forms.Padding(0)
        Me.gbTongJang.Name = "gbTongJang"
        Me.gbTongJang.Size = New System.Drawing.Size(407, 93)
        Me.gbTongJang.TabIndex = 4
        Me.gbTongJang.Title = "통장 수납"
        Me.gbTongJang.TitleAlignment = cspControls.Common.Model.HorizontalAlginment.Left
        Me.gbTongJang.TitleLeft = 5
        '
        'txtBankKumak
        '
        '
        '
        '
        Me.txtBankKumak.Border.Class = "TextBoxBorder"
        Me.txtBankKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBankKumak.Location = New System.Drawing.Point(85, 62)
        Me.txtBankKumak.Name = "txtBankKumak"
        Me.txtBankKumak.PreventEnterBeep = True
        Me.txtBankKumak.ReadOnly = True
        Me.txtBankKumak.Size = New System.Drawing.Size(116, 21)
        Me.txtBankKumak.TabIndex = 3
        Me.txtBankKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX26
        '
        Me.LabelX26.BackColor = System.Drawing.Color.Transparent
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.Location = New System.Drawing.Point(7, 65)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(72, 18)
        Me.LabelX26.TabIndex = 0
        Me.LabelX26.Text = "입금금액"
        Me.LabelX26.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(7, 17)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(72, 18)
        Me.LabelX23.TabIndex = 0
        Me.LabelX23.Text = "통장선택"
        Me.LabelX23.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtPerson
        '
        Me.txtPerson.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtPerson.Border.BackColor = System.Drawing.Color.White
        Me.txtPerson.Border.Class = "TextBoxBorder"
        Me.txtPerson.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPerson.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtPerson.Location = New System.Drawing.Point(287, 38)
        Me.txtPerson.Name = "txtPerson"
        Me.txtPerson.PreventEnterBeep = True
        Me.txtPerson.Size = New System.Drawing.Size(110, 21)
        Me.txtPerson.TabIndex = 4
        '
        'cmbBank
        '
        Me.cmbBank.DisplayMember = "Text"
        Me.cmbBank.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBank.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBank.FormattingEnabled = True
        Me.cmbBank.ItemHeight = 16
        Me.cmbBank.Location = New System.Drawing.Point(85, 13)
        Me.cmbBank.Name = "cmbBank"
        Me.cmbBank.Size = New System.Drawing.Size(312, 22)
        Me.cmbBank.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbBank.TabIndex = 1
        '
        'LabelX25
        '
        Me.LabelX25.BackColor = System.Drawing.Color.Transparent
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.Location = New System.Drawing.Point(230, 41)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(53, 18)
        Me.LabelX25.TabIndex = 0
        Me.LabelX25.Text = "입금자"
        Me.LabelX25.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX24
        '
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Location = New System.Drawing.Point(7, 41)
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
        Me.dtiBankDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtiBankDate.ButtonDropDown.Visible = True
        Me.dtiBankDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
        Me.dtiBankDate.IsPopupCalendarOpen = False
        Me.dtiBankDate.Location = New System.Drawing.Point(85, 38)
        '
        '
        '
        Me.dtiBankDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiBankDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiBankDate.MonthCalendar.ClearButtonVisible = True
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiBankDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiBankDate.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiBankDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiBankDate.MonthCalendar.TodayButtonVisible = True
        Me.dtiBankDate.Name = "dtiBankDate"
        Me.dtiBankDate.Size = New System.Drawing.Size(116, 21)
        Me.dtiBankDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiBankDate.TabIndex = 2
        Me.dtiBankDate.Value = New Date(CType(0, Long))
        '
        'chkBank
        '
        Me.chkBank.BackColor = System.Drawing.Color.Transparent
        Me.chkBank.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkBank.Location = New System.Drawing.Point(24, 30)
        Me.chkBank.Name = "chkBank"
        Me.chkBank.Size = New System.Drawing.Size(80, 23)
        Me.chkBank.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkBank.TabIndex = 1
        Me.chkBank.Text = "통장수납"
        Me.chkBank.TextColor = System.Drawing.Color.Black
        '
        'chkAdvanceMinusCare
        '
        Me.chkAdvanceMinusCare.BackColor = System.Drawing.Color.Transparent
        Me.chkAdvanceMinusCare.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAdvanceMinusCare.Location = New System.Drawing.Point(104, 30)
        Me.chkAdvanceMinusCare.Name = "chkAdvanceMinusCare"
        Me.chkAdvanceMinusCare.Size = New System.Drawing.Size(100, 23)
        Me.chkAdvanceMinusCare.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkAdvanceMinusCare.TabIndex = 2
        Me.chkAdvanceMinusCare.Text = "선납금액사용"
        Me.chkAdvanceMinusCare.TextColor = System.Drawing.Color.Blue
        '
        'txtEtcKumak3
        '
        '
        '
        '
        Me.txtEtcKumak3.Border.Class = "TextBoxBorder"
        Me.txtEtcKumak3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtcKumak3.Location = New System.Drawing.Point(79, 99)
        Me.txtEtcKumak3.Name = "txtEtcKumak3"
        Me.txtEtcKumak3.PreventEnterBeep = True
        Me.txtEtcKumak3.ReadOnly = True
        Me.txtEtcKumak3.Size = New System.Drawing.Size(110, 21)
        Me.txtEtcKumak3.TabIndex = 4
        Me.txtEtcKumak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX39
        '
        Me.LabelX39.BackColor = System.Drawing.Color.Transparent
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.Location = New System.Drawing.Point(7, 102)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(68, 18)
        Me.LabelX39.TabIndex = 0
        Me.LabelX39.Text = "선할인금액"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtEtcKumak0
        '
        '
        '
        '
        Me.txtEtcKumak0.Border.Class = "TextBoxBorder"
        Me.txtEtcKumak0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtcKumak0.Location = New System.Drawing.Point(79, 18)
        Me.txtEtcKumak0.Name = "txtEtcKumak0"
        Me.txtEtcKumak0.PreventEnterBeep = True
        Me.txtEtcKumak0.Size = New System.Drawing.Size(110, 21)
        Me.txtEtcKumak0.TabIndex = 1
        Me.txtEtcKumak0.Tag = "기타"
        Me.txtEtcKumak0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEtcKumak1
        '
        '
        '
        '
        Me.txtEtcKumak1.Border.Class = "TextBoxBorder"
        Me.txtEtcKumak1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtcKumak1.Location = New System.Drawing.Point(79, 45)
        Me.txtEtcKumak1.Name = "txtEtcKumak1"
        Me.txtEtcKumak1.PreventEnterBeep = True
        Me.txtEtcKumak1.Size = New System.Drawing.Size(110, 21)
        Me.txtEtcKumak1.TabIndex = 2
        Me.txtEtcKumak1.Tag = "기타"
        Me.txtEtcKumak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtEtcKumak2
        '
        '
        '
        '
        Me.txtEtcKumak2.Border.Class = "TextBoxBorder"
        Me.txtEtcKumak2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEtcKumak2.Location = New System.Drawing.Point(79, 72)
        Me.txtEtcKumak2.Name = "txtEtcKumak2"
        Me.txtEtcKumak2.PreventEnterBeep = True
        Me.txtEtcKumak2.Size = New System.Drawing.Size(110, 21)
        Me.txtEtcKumak2.TabIndex = 3
        Me.txtEtcKumak2.Tag = "기타"
        Me.txtEtcKumak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX40
        '
        Me.LabelX40.BackColor = System.Drawing.Color.Transparent
        Me.LabelX40.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX40.Location = New System.Drawing.Point(7, 75)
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
        Me.LabelX41.Location = New System.Drawing.Point(7, 48)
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
        Me.LabelX42.Location = New System.Drawing.Point(7, 21)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(68, 18)
        Me.LabelX42.TabIndex = 0
        Me.LabelX42.Text = "현금금액"
        Me.LabelX42.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDaiperKumak3
        '
        '
        '
        '
        Me.txtDaiperKumak3.Border.Class = "TextBoxBorder"
        Me.txtDaiperKumak3.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDaiperKumak3.Location = New System.Drawing.Point(83, 99)
        Me.txtDaiperKumak3.Name = "txtDaiperKumak3"
        Me.txtDaiperKumak3.PreventEnterBeep = True
        Me.txtDaiperKumak3.ReadOnly = True
        Me.txtDaiperKumak3.Size = New System.Drawing.Size(110, 21)
        Me.txtDaiperKumak3.TabIndex = 4
        Me.txtDaiperKumak3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX35
        '
        Me.LabelX35.BackColor = System.Drawing.Color.Transparent
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.Location = New System.Drawing.Point(11, 102)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(68, 18)
        Me.LabelX35.TabIndex = 0
        Me.LabelX35.Text = "선할인금액"
        Me.LabelX35.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtDaiperKumak0
        '
        '
        '
        '
        Me.txtDaiperKumak0.Border.Class = "TextBoxBorder"
        Me.txtDaiperKumak0.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDaiperKumak0.Location = New System.Drawing.Point(83, 18)
        Me.txtDaiperKumak0.Name = "txtDaiperKumak0"
        Me.txtDaiperKumak0.PreventEnterBeep = True
        Me.txtDaiperKumak0.Size = New System.Drawing.Size(110, 21)
        Me.txtDaiperKumak0.TabIndex = 1
        Me.txtDaiperKumak0.Tag = "기저귀"
        Me.txtDaiperKumak0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDaiperKumak1
        '
        '
        '
        '
        Me.txtDaiperKumak1.Border.Class = "TextBoxBorder"
        Me.txtDaiperKumak1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDaiperKumak1.Location = New System.Drawing.Point(83, 45)
        Me.txtDaiperKumak1.Name = "txtDaiperKumak1"
        Me.txtDaiperKumak1.PreventEnterBeep = True
        Me.txtDaiperKumak1.Size = New System.Drawing.Size(110, 21)
        Me.txtDaiperKumak1.TabIndex = 2
        Me.txtDaiperKumak1.Tag = "기저귀"
        Me.txtDaiperKumak1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDaiperKumak2
        '
        '
        '
        '
        Me.txtDaiperKumak2.Border.Class = "TextBoxBorder"
        Me.txtDaiperKumak2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDaiperKumak2.Location = New System.Drawing.Point(83, 72)
        Me.txtDaiperKumak2.Name = "txtDaiperKumak2"
        Me.txtDaiperKumak2.PreventEnterBeep = True
        Me.txtDaiperKumak2.Size = New System.Drawing.Size(110, 21)
        Me.txtDaiperKumak2.TabIndex = 3
        Me.txtDaiperKumak2.Tag = "기저귀"
        Me.txtDaiperKumak2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX36
        '
        Me.LabelX36.BackColor = System.Drawing.Color.Transparent
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.Location = New System.Drawing.Point(11, 75)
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
        Me.LabelX37.Location = New System.Drawing.Point(11, 48)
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
        Me.LabelX38.Location = New System.Drawing.Point(11, 21)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(68, 18)
        Me.LabelX38.TabIndex = 0
        Me.LabelX38.Text = "현금금액"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'pnl1
        '
        Me.pnl1.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnl1.Controls.Add(Me.btnPrtSet)
        Me.pnl1.Controls.Add(Me.lbLogOut)
        Me.pnl1.Controls.Add(Me.txtSuname)
        Me.pnl1.Controls.Add(Me.txtChart)
        Me.pnl1.Controls.Add(Me.txtBaseChamgo)
        Me.pnl1.Controls.Add(Me.txtIbYmd)
        Me.pnl1.Controls.Add(Me.LabelX43)
        Me.pnl1.Controls.Add(Me.btnPSunapDel)
        Me.pnl1.Controls.Add(Me.btnPSunap)
        Me.pnl1.Controls.Add(Me.txtCareRest)
        Me.pnl1.Controls.Add(Me.txtAdvanceKumak)
        Me.pnl1.Controls.Add(Me.txtBscode)
        Me.pnl1.Controls.Add(Me.txtSexNai)
        Me.pnl1.Controls.Add(Me.txtItChamgo)
        Me.pnl1.Controls.Add(Me.LabelX27)
        Me.pnl1.Controls.Add(Me.LabelX2)
        Me.pnl1.Controls.Add(Me.btnSunapPrt)
        Me.pnl1.Controls.Add(Me.LabelX6)
        Me.pnl1.Controls.Add(Me.btnSunap)
        Me.pnl1.Controls.Add(Me.dtiSnYmd)
        Me.pnl1.Controls.Add(Me.LabelX8)
        Me.pnl1.Controls.Add(Me.LabelX9)
        Me.pnl1.Controls.Add(Me.LabelX5)
        Me.pnl1.Controls.Add(Me.LabelX3)
        Me.pnl1.Controls.Add(Me.LabelX4)
        Me.pnl1.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl1.Location = New System.Drawing.Point(0, 0)
        Me.pnl1.Name = "pnl1"
        Me.pnl1.Size = New System.Drawing.Size(649, 260)
        Me.pnl1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.pnl1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.pnl1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnl1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl1.Style.GradientAngle = 90
        Me.pnl1.TabIndex = 1
        '
        'btnPrtSet
        '
        Me.btnPrtSet.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrtSet.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrtSet.Location = New System.Drawing.Point(623, 93)
        Me.btnPrtSet.Name = "btnPrtSet"
        Me.btnPrtSet.Size = New System.Drawing.Size(26, 21)
        Me.btnPrtSet.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrtSet.Symbol = ChrW(&HF013)
        Me.btnPrtSet.SymbolColor = System.Drawing.Color.Silver
        Me.btnPrtSet.SymbolSize = 11.0!
        Me.btnPrtSet.TabIndex = 0
        '
        'lbLogOut
        '
        Me.lbLogOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbLogOut.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lbLogOut.Font = New System.Drawing.Font("굴림", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbLogOut.ForeColor = System.Drawing.Color.Red
        Me.lbLogOut.Location = New System.Drawing.Point(444, 5)
        Me.lbLogOut.Name = "lbLogOut"
        Me.lbLogOut.Size = New System.Drawing.Size(186, 15)
        Me.lbLogOut.TabIndex = 11
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(89, 65)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(98, 21)
        Me.txtSuname.TabIndex = 2
        '
        'txtChart
        '
        Me.txtChart.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(89, 37)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.ReadOnly = True
        Me.txtChart.Size = New System.Drawing.Size(98, 21)
        Me.txtChart.TabIndex = 1
        '
        'txtBaseChamgo
        '
        '
        '
        '
        Me.txtBaseChamgo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtBaseChamgo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBaseChamgo.Location = New System.Drawing.Point(367, 123)
        Me.txtBaseChamgo.Name = "txtBaseChamgo"
        Me.txtBaseChamgo.ReadOnly = True
        Me.txtBaseChamgo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" & _
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtBaseChamgo.Size = New System.Drawing.Size(251, 123)
        Me.txtBaseChamgo.TabIndex = 10
        '
        'txtIbYmd
        '
        Me.txtIbYmd.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbYmd.Border.Class = "TextBoxBorder"
        Me.txtIbYmd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbYmd.Location = New System.Drawing.Point(250, 65)
        Me.txtIbYmd.Name = "txtIbYmd"
        Me.txtIbYmd.PreventEnterBeep = True
        Me.txtIbYmd.ReadOnly = True
        Me.txtIbYmd.Size = New System.Drawing.Size(98, 21)
        Me.txtIbYmd.TabIndex = 5
        '
        'LabelX43
        '
        Me.LabelX43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX43.Location = New System.Drawing.Point(189, 68)
        Me.LabelX43.Name = "LabelX43"
        Me.LabelX43.Size = New System.Drawing.Size(55, 18)
        Me.LabelX43.TabIndex = 0
        Me.LabelX43.Text = "입원일자"
        Me.LabelX43.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnPSunapDel
        '
        Me.btnPSunapDel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPSunapDel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPSunapDel.Location = New System.Drawing.Point(422, 35)
        Me.btnPSunapDel.Name = "btnPSunapDel"
        Me.btnPSunapDel.Size = New System.Drawing.Size(95, 21)
        Me.btnPSunapDel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPSunapDel.Symbol = ChrW(&HF00D)
        Me.btnPSunapDel.SymbolSize = 10.0!
        Me.btnPSunapDel.TabIndex = 0
        Me.btnPSunapDel.Text = "선납금환불"
        '
        'btnPSunap
        '
        Me.btnPSunap.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPSunap.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPSunap.Location = New System.Drawing.Point(523, 35)
        Me.btnPSunap.Name = "btnPSunap"
        Me.btnPSunap.Size = New System.Drawing.Size(95, 21)
        Me.btnPSunap.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPSunap.Symbol = ChrW(&HF00C)
        Me.btnPSunap.SymbolSize = 10.0!
        Me.btnPSunap.TabIndex = 0
        Me.btnPSunap.Text = "선납금추가"
        '
        'txtCareRest
        '
        '
        '
        '
        Me.txtCareRest.Border.Class = "TextBoxBorder"
        Me.txtCareRest.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCareRest.ForeColor = System.Drawing.Color.DeepPink
        Me.txtCareRest.Location = New System.Drawing.Point(439, 93)
        Me.txtCareRest.Name = "txtCareRest"
        Me.txtCareRest.PreventEnterBeep = True
        Me.txtCareRest.ReadOnly = True
        Me.txtCareRest.Size = New System.Drawing.Size(102, 21)
        Me.txtCareRest.TabIndex = 8
        Me.txtCareRest.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAdvanceKumak
        '
        '
        '
        '
        Me.txtAdvanceKumak.Border.Class = "TextBoxBorder"
        Me.txtAdvanceKumak.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAdvanceKumak.ForeColor = System.Drawing.Color.Blue
        Me.txtAdvanceKumak.Location = New System.Drawing.Point(439, 63)
        Me.txtAdvanceKumak.Name = "txtAdvanceKumak"
        Me.txtAdvanceKumak.PreventEnterBeep = True
        Me.txtAdvanceKumak.ReadOnly = True
        Me.txtAdvanceKumak.Size = New System.Drawing.Size(102, 21)
        Me.txtAdvanceKumak.TabIndex = 7
        Me.txtAdvanceKumak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBscode
        '
        Me.txtBscode.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtBscode.Border.Class = "TextBoxBorder"
        Me.txtBscode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBscode.Location = New System.Drawing.Point(250, 93)
        Me.txtBscode.Name = "txtBscode"
        Me.txtBscode.PreventEnterBeep = True
        Me.txtBscode.ReadOnly = True
        Me.txtBscode.Size = New System.Drawing.Size(98, 21)
        Me.txtBscode.TabIndex = 6
        '
        'txtSexNai
        '
        Me.txtSexNai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSexNai.Border.Class = "TextBoxBorder"
        Me.txtSexNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSexNai.Location = New System.Drawing.Point(89, 93)
        Me.txtSexNai.Name = "txtSexNai"
        Me.txtSexNai.PreventEnterBeep = True
        Me.txtSexNai.ReadOnly = True
        Me.txtSexNai.Size = New System.Drawing.Size(52, 21)
        Me.txtSexNai.TabIndex = 3
        '
        'txtItChamgo
        '
        '
        '
        '
        Me.txtItChamgo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtItChamgo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtItChamgo.Location = New System.Drawing.Point(89, 123)
        Me.txtItChamgo.Name = "txtItChamgo"
        Me.txtItChamgo.ReadOnly = True
        Me.txtItChamgo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\fn" & _
    "il\fcharset129 \'b5\'b8\'bf\'f2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtItChamgo.Size = New System.Drawing.Size(272, 123)
        Me.txtItChamgo.TabIndex = 9
        '
        'LabelX27
        '
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.Location = New System.Drawing.Point(17, 127)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(66, 70)
        Me.LabelX27.TabIndex = 0
        Me.LabelX27.Text = "입퇴원" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "참고사항" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "기초" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "참고사항"
        Me.LabelX27.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(17, 38)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(66, 18)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "차트번호"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnSunapPrt
        '
        Me.btnSunapPrt.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSunapPrt.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSunapPrt.Location = New System.Drawing.Point(549, 93)
        Me.btnSunapPrt.Name = "btnSunapPrt"
        Me.btnSunapPrt.Size = New System.Drawing.Size(69, 21)
        Me.btnSunapPrt.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSunapPrt.Symbol = "59565"
        Me.btnSunapPrt.SymbolSet = DevComponents.DotNetBar.eSymbolSet.Material
        Me.btnSunapPrt.SymbolSize = 12.0!
        Me.btnSunapPrt.TabIndex = 0
        Me.btnSunapPrt.Text = "출력"
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(189, 40)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(55, 18)
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "수납일자"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'btnSunap
        '
        Me.btnSunap.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSunap.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSunap.Location = New System.Drawing.Point(549, 63)
        Me.btnSunap.Name = "btnSunap"
        Me.btnSunap.Size = New System.Drawing.Size(69, 21)
        Me.btnSunap.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSunap.Symbol = ChrW(&HF0C7)
        Me.btnSunap.SymbolSize = 10.0!
        Me.btnSunap.TabIndex = 0
        Me.btnSunap.Text = "수납"
        '
        'dtiSnYmd
        '
        Me.dtiSnYmd.AllowEmptyState = False
        '
        '
        '
        Me.dtiSnYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSnYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSnYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtiSnYmd.ButtonDropDown.Visible = True
        Me.dtiSnYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
        Me.dtiSnYmd.IsPopupCalendarOpen = False
        Me.dtiSnYmd.Location = New System.Drawing.Point(250, 37)
        '
        '
        '
        Me.dtiSnYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSnYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSnYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSnYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSnYmd.MonthCalendar.DisplayMonth = New Date(2018, 6, 1, 0, 0, 0, 0)
        Me.dtiSnYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSnYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSnYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSnYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSnYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSnYmd.Name = "dtiSnYmd"
        Me.dtiSnYmd.Size = New System.Drawing.Size(116, 21)
        Me.dtiSnYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiSnYmd.TabIndex = 4
        Me.dtiSnYmd.Value = New Date(2019, 12, 9, 14, 5, 47, 458)
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.ForeColor = System.Drawing.Color.DeepPink
        Me.LabelX8.Location = New System.Drawing.Point(361, 96)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(72, 18)
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "케어미납금"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.ForeColor = System.Drawing.Color.Blue
        Me.LabelX9.Location = New System.Drawing.Point(361, 66)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(72, 18)
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = "선납금액"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(203, 96)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(41, 18)
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "병실"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(17, 68)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(66, 18)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "수진자명"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(29, 96)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(54, 18)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "성/나이"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'sprBatch_Sheet1
        '
        Me.sprBatch_Sheet1.Reset()
        Me.sprBatch_Sheet1.SheetName = "Sheet1"
        Me.sprBatch_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprBatch_Sheet1.ColumnCount = 31
        Me.sprBatch_Sheet1.ColumnHeader.RowCount = 2
        Me.sprBatch_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprBatch_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 6
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "간병비"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 6
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "위생소모품"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 13).ColumnSpan = 6
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "기타금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "시작일자"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "종료일자"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "병실"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "거래처"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "수납종류"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "수납" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "예정일자"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "사업"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "외/입"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "유형"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 28).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "진찰"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "snbAuto"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 30).RowSpan = 2
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "입원일자"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "미납금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "현금금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "카드금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "할인금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "선할인금"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "수납차액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "미납금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "현금금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "카드금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "할인금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "선할인금"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "수납차액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "미납금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "현금금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "카드금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "할인금액"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "선할인금"
        Me.sprBatch_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "수납차액"
        Me.sprBatch_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ColumnHeader.Rows.Get(0).Height = 15.0!
        Me.sprBatch_Sheet1.ColumnHeader.Rows.Get(1).Height = 15.0!
        Me.sprBatch_Sheet1.Columns.Get(0).CellType = CheckBoxCellType4
        Me.sprBatch_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(0).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprBatch_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(1).Label = "미납금액"
        Me.sprBatch_Sheet1.Columns.Get(1).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(1).Tag = "미납(간병비)"
        Me.sprBatch_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(2).Label = "현금금액"
        Me.sprBatch_Sheet1.Columns.Get(2).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(2).Tag = "현금(간병비)"
        Me.sprBatch_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(3).Label = "카드금액"
        Me.sprBatch_Sheet1.Columns.Get(3).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(3).Tag = "카드(간병비)"
        Me.sprBatch_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(4).Label = "할인금액"
        Me.sprBatch_Sheet1.Columns.Get(4).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(4).Tag = "할인(간병비)"
        Me.sprBatch_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(5).Label = "선할인금"
        Me.sprBatch_Sheet1.Columns.Get(5).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(5).Tag = "선할인(간병비)"
        Me.sprBatch_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(6).Border = ComplexBorder1
        Me.sprBatch_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(6).Label = "수납차액"
        Me.sprBatch_Sheet1.Columns.Get(6).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(6).Tag = "수납차액(간병비)"
        Me.sprBatch_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(7).Label = "미납금액"
        Me.sprBatch_Sheet1.Columns.Get(7).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(7).Tag = "미납(기저귀)"
        Me.sprBatch_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(8).Label = "현금금액"
        Me.sprBatch_Sheet1.Columns.Get(8).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(8).Tag = "현금(기저귀)"
        Me.sprBatch_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(9).Label = "카드금액"
        Me.sprBatch_Sheet1.Columns.Get(9).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(9).Tag = "카드(기저귀)"
        Me.sprBatch_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(10).Label = "할인금액"
        Me.sprBatch_Sheet1.Columns.Get(10).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(10).Tag = "할인(기저귀)"
        Me.sprBatch_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(11).Label = "선할인금"
        Me.sprBatch_Sheet1.Columns.Get(11).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(11).Tag = "선할인(기저귀)"
        Me.sprBatch_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(12).Border = ComplexBorder1
        Me.sprBatch_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(12).Label = "수납차액"
        Me.sprBatch_Sheet1.Columns.Get(12).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(12).Tag = "수납차액(기저귀)"
        Me.sprBatch_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(13).Label = "미납금액"
        Me.sprBatch_Sheet1.Columns.Get(13).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(13).Tag = "미납(기타)"
        Me.sprBatch_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(14).Label = "현금금액"
        Me.sprBatch_Sheet1.Columns.Get(14).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(14).Tag = "현금(기타)"
        Me.sprBatch_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(15).Label = "카드금액"
        Me.sprBatch_Sheet1.Columns.Get(15).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(15).Tag = "카드(기타)"
        Me.sprBatch_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(16).Label = "할인금액"
        Me.sprBatch_Sheet1.Columns.Get(16).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(16).Tag = "할인(기타)"
        Me.sprBatch_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(17).Label = "선할인금"
        Me.sprBatch_Sheet1.Columns.Get(17).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(17).Tag = "선할인(기타)"
        Me.sprBatch_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(18).Border = ComplexBorder1
        Me.sprBatch_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprBatch_Sheet1.Columns.Get(18).Label = "수납차액"
        Me.sprBatch_Sheet1.Columns.Get(18).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(18).Tag = "수납차액(기타)"
        Me.sprBatch_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(19).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(19).Tag = "시작일자"
        Me.sprBatch_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(20).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(20).Tag = "종료일자"
        Me.sprBatch_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(21).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(21).Tag = "병실"
        Me.sprBatch_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(21).Width = 85.0!
        Me.sprBatch_Sheet1.Columns.Get(22).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(22).Tag = "거래처"
        Me.sprBatch_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(22).Width = 118.0!
        Me.sprBatch_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(23).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(23).Tag = "수납종류"
        Me.sprBatch_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(24).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(24).Tag = "수납예정일자"
        Me.sprBatch_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(25).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(25).Tag = "사업"
        Me.sprBatch_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(25).Width = 50.0!
        Me.sprBatch_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(26).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(26).Tag = "외/입"
        Me.sprBatch_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(26).Width = 50.0!
        Me.sprBatch_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(27).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(27).Tag = "유형"
        Me.sprBatch_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(27).Width = 50.0!
        Me.sprBatch_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(28).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(28).Tag = "진찰"
        Me.sprBatch_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(28).Width = 50.0!
        Me.sprBatch_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(29).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(29).Tag = "snbAuto"
        Me.sprBatch_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(29).Width = 55.0!
        Me.sprBatch_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(30).Locked = True
        Me.sprBatch_Sheet1.Columns.Get(30).Tag = "입원일자"
        Me.sprBatch_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprBatch_Sheet1.Columns.Get(30).Width = 70.0!
        Me.sprBatch_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.DefaultStyle.Locked = False
        Me.sprBatch_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprBatch_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprBatch_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprBatch_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprBatch_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprBatch_Sheet1.SheetCornerStyle.Locked = False
        Me.sprBatch_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprBatch_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprBatch_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprBatch_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprBatch
        '
        Me.sprBatch.AccessibleDescription = "sprBatch, Sheet1, Row 0, Column 0, "
        Me.sprBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprBatch.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBatch.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprBatch.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprBatch.Location = New System.Drawing.Point(0, 615)
        Me.sprBatch.Name = "sprBatch"
        Me.sprBatch.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprBatch_Sheet1})
        Me.sprBatch.Size = New System.Drawing.Size(1451, 249)
        Me.sprBatch.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprBatch.TabIndex = 4
        Me.sprBatch.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprBatch.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprBatch.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprBatch.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.환자내역, Me.청구서내역})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(123, 48)
        '
        '환자내역
        '
        Me.환자내역.Name = "환자내역"
        Me.환자내역.Size = New System.Drawing.Size(122, 22)
        Me.환자내역.Text = "환자내역"
        '
        '청구서내역
        '
        Me.청구서내역.Name = "청구서내역"
        Me.청구서내역.Size = New System.Drawing.Size(122, 22)
        Me.청구서내역.Text = "수납내역"
        '
        'ctmsBatch
        '
        Me.ctmsBatch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.거래처변환})
        Me.ctmsBatch.Name = "ctmsBatch"
        Me.ctmsBatch.Size = New System.Drawing.Size(135, 26)
        '
        '거래처변환
        '
        Me.거래처변환.Name = "거래처변환"
        Me.거래처변환.Size = New System.Drawing.Size(134, 22)
        Me.거래처변환.Text = "거래처변환"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PanelEx4)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1451, 578)
        Me.Panel1.TabIndex = 22
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(799, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 578)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnl2)
        Me.Panel2.Controls.Add(Me.pnl1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(802, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(649, 578)
        Me.Panel2.TabIndex = 5
        '
        'GroupPanel3
        '
        Me.GroupPanel3.BackColor = System.Drawing.Color.White
        Me.GroupPanel3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.GroupPanel3.Controls.Add(Me.txtDaiperKumak3)
        Me.GroupPanel3.Controls.Add(Me.LabelX35)
        Me.GroupPanel3.Controls.Add(Me.LabelX38)
        Me.GroupPanel3.Controls.Add(Me.txtDaiperKumak0)
        Me.GroupPanel3.Controls.Add(Me.LabelX37)
        Me.GroupPanel3.Controls.Add(Me.txtDaiperKumak1)
        Me.GroupPanel3.Controls.Add(Me.LabelX36)
        Me.GroupPanel3.Controls.Add(Me.txtDaiperKumak2)
        Me.GroupPanel3.Location = New System.Drawing.Point(224, 161)
        Me.GroupPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(201, 129)
        Me.GroupPanel3.TabIndex = 6
        Me.GroupPanel3.Title = "위생소모품 수납"
        Me.GroupPanel3.TitleAlignment = cspControls.Common.Model.HorizontalAlginment.Left
        Me.GroupPanel3.TitleLeft = 5
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.White
        Me.GroupPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.GroupPanel1.Controls.Add(Me.txtEtcKumak3)
        Me.GroupPanel1.Controls.Add(Me.LabelX39)
        Me.GroupPanel1.Controls.Add(Me.LabelX42)
        Me.GroupPanel1.Controls.Add(Me.txtEtcKumak0)
        Me.GroupPanel1.Controls.Add(Me.LabelX41)
        Me.GroupPanel1.Controls.Add(Me.txtEtcKumak1)
        Me.GroupPanel1.Controls.Add(Me.LabelX40)
        Me.GroupPanel1.Controls.Add(Me.txtEtcKumak2)
        Me.GroupPanel1.Location = New System.Drawing.Point(433, 161)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(201, 129)
        Me.GroupPanel1.TabIndex = 26
        Me.GroupPanel1.Title = "기타 수납"
        Me.GroupPanel1.TitleAlignment = cspControls.Common.Model.HorizontalAlginment.Left
        Me.GroupPanel1.TitleLeft = 5
        '
        'GroupPanel4
        '
        Me.GroupPanel4.BackColor = System.Drawing.Color.White
        Me.GroupPanel4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.GroupPanel4.Controls.Add(Me.txtBigo)
        Me.GroupPanel4.Location = New System.Drawing.Point(433, 21)
        Me.GroupPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(201, 131)
        Me.GroupPanel4.TabIndex = 27
        Me.GroupPanel4.Title = "비고"
        Me.GroupPanel4.TitleAlignment = cspControls.Common.Model.HorizontalAlginment.Left
        Me.GroupPanel4.TitleLeft = 5
        '
        'txtBigo
        '
        Me.txtBigo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtBigo.Border.Class = "TextBoxBorder"
        Me.txtBigo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBigo.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtBigo.Location = New System.Drawing.Point(3, 14)
        Me.txtBigo.Multiline = True
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.PreventEnterBeep = True
        Me.txtBigo.Size = New System.Drawing.Size(195, 114)
        Me.txtBigo.TabIndex = 1
        '
        'frmCareMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1451, 864)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.sprBatch)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "입원 케어 수납"
        Me.PanelEx1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_대기, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        CType(Me.dtiYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl2.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.gbTongJang.ResumeLayout(False)
        Me.gbTongJang.PerformLayout()
        CType(Me.dtiBankDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl1.ResumeLayout(False)
        CType(Me.dtiSnYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBatch_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        Me.ctmsBatch.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
