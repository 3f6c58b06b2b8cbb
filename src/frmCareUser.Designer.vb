<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareUser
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Color1007636246560238731937", "DataAreaDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Text1097636246560238731937", "DataAreaDefault")
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("Static1201636246560238731937")
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TipAppearance1 As FarPoint.Win.Spread.TipAppearance = New FarPoint.Win.Spread.TipAppearance()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareUser))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnKita = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancle = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtManagerPass = New System.Windows.Forms.TextBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sprUserList1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprUserList1_현재사용중 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlBon = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnVender = New DevComponents.DotNetBar.ButtonX()
        Me.btnChange = New DevComponents.DotNetBar.ButtonX()
        Me.cmbVender = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSebuCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbPart = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbJikgub = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dtpJungji = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtpYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtVender = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtPass = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUser = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprUserList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprUserList1_현재사용중, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBon.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dtpJungji, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.txtManagerPass)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1086, 36)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor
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
        Me.FlowLayoutPanel1.Controls.Add(Me.btnKita)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancle)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDelete)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSave)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(650, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(436, 36)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(361, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 35)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnKita
        '
        Me.btnKita.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnKita.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnKita.Location = New System.Drawing.Point(286, 0)
        Me.btnKita.Margin = New System.Windows.Forms.Padding(0)
        Me.btnKita.Name = "btnKita"
        Me.btnKita.Size = New System.Drawing.Size(75, 35)
        Me.btnKita.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnKita.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF017)
        Me.btnKita.SymbolSize = 14.0!
        Me.btnKita.TabIndex = 0
        Me.btnKita.Text = "기록"
        Me.btnKita.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnCancle
        '
        Me.btnCancle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancle.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancle.Location = New System.Drawing.Point(211, 0)
        Me.btnCancle.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(75, 35)
        Me.btnCancle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancle.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.btnCancle.SymbolSize = 14.0!
        Me.btnCancle.TabIndex = 0
        Me.btnCancle.Text = "취소"
        Me.btnCancle.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Location = New System.Drawing.Point(136, 0)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 35)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelete.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF014)
        Me.btnDelete.SymbolSize = 14.0!
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "삭제"
        Me.btnDelete.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(61, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 35)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 14.0!
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(62, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "관리자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtManagerPass
        '
        Me.txtManagerPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtManagerPass.Location = New System.Drawing.Point(67, 8)
        Me.txtManagerPass.Name = "txtManagerPass"
        Me.txtManagerPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtManagerPass.Size = New System.Drawing.Size(148, 21)
        Me.txtManagerPass.TabIndex = 1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.PanelEx4)
        Me.PanelEx2.Controls.Add(Me.Splitter1)
        Me.PanelEx2.Controls.Add(Me.pnlBon)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 36)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1086, 560)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackColor
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 4
        Me.PanelEx2.Text = "PanelEx2"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.sprUserList1)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(708, 560)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackColor
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 5
        Me.PanelEx4.Text = "PanelEx4"
        '
        'sprUserList1
        '
        Me.sprUserList1.AccessibleDescription = "sprUserList1, 현재사용중, Row 0, Column 0, "
        Me.sprUserList1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprUserList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprUserList1.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprUserList1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUserList1.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprUserList1.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprUserList1.HorizontalScrollBar.TabIndex = 78
        Me.sprUserList1.Location = New System.Drawing.Point(0, 0)
        Me.sprUserList1.Name = "sprUserList1"
        NamedStyle1.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Parent = "DataAreaDefault"
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType1.MaxLength = 32000
        NamedStyle2.CellType = TextCellType1
        NamedStyle2.Font = New System.Drawing.Font("돋움", 9.0!)
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Parent = "DataAreaDefault"
        NamedStyle2.Renderer = TextCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        TextCellType2.Static = True
        NamedStyle3.CellType = TextCellType2
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = TextCellType2
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, New FarPoint.Win.Spread.NamedStyle("Color1657636246560239823939", "DataAreaDefault")})
        Me.sprUserList1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprUserList1_현재사용중})
        Me.sprUserList1.Size = New System.Drawing.Size(708, 560)
        Me.sprUserList1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprUserList1.TabIndex = 0
        Me.sprUserList1.TabStrip.DefaultSheetTab.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprUserList1.TabStripInsertTab = False
        Me.sprUserList1.TabStripRatio = 0.6R
        TipAppearance1.BackColor = System.Drawing.SystemColors.Info
        TipAppearance1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        TipAppearance1.ForeColor = System.Drawing.SystemColors.InfoText
        Me.sprUserList1.TextTipAppearance = TipAppearance1
        Me.sprUserList1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprUserList1.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprUserList1.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprUserList1.VerticalScrollBar.TabIndex = 79
        '
        'sprUserList1_현재사용중
        '
        Me.sprUserList1_현재사용중.Reset()
        Me.sprUserList1_현재사용중.SheetName = "현재사용중"
        Me.sprUserList1_현재사용중.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprUserList1_현재사용중.ColumnCount = 13
        Me.sprUserList1_현재사용중.RowCount = 1
        Me.sprUserList1_현재사용중.ColumnFooter.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.sprUserList1_현재사용중.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprUserList1_현재사용중.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprUserList1_현재사용중.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 0).Value = "사용자ID"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 1).Value = "사용자이름"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 2).Value = "거래처명"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 3).Value = "부서"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 4).Value = "직급"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 5).Value = "등록일자"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 6).Value = "중지일자"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 7).Value = "권한"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 8).Value = "최초등록일시"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 9).Value = "등록담당자"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 10).Value = "최종수정일시"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 11).Value = "수정담당자"
        Me.sprUserList1_현재사용중.ColumnHeader.Cells.Get(0, 12).Value = "비밀번호변경일자"
        Me.sprUserList1_현재사용중.ColumnHeader.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        Me.sprUserList1_현재사용중.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprUserList1_현재사용중.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ColumnHeader.Rows.Get(0).Height = 23.0!
        Me.sprUserList1_현재사용중.Columns.Default.SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.Ascending
        TextCellType3.Static = True
        Me.sprUserList1_현재사용중.Columns.Get(0).CellType = TextCellType3
        Me.sprUserList1_현재사용중.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(0).Label = "사용자ID"
        Me.sprUserList1_현재사용중.Columns.Get(0).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(0).Tag = "사용자ID"
        Me.sprUserList1_현재사용중.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(0).Width = 80.0!
        TextCellType4.Static = True
        Me.sprUserList1_현재사용중.Columns.Get(1).CellType = TextCellType4
        Me.sprUserList1_현재사용중.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(1).Label = "사용자이름"
        Me.sprUserList1_현재사용중.Columns.Get(1).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(1).Tag = "사용자이름"
        Me.sprUserList1_현재사용중.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(1).Width = 90.0!
        TextCellType5.Static = True
        Me.sprUserList1_현재사용중.Columns.Get(2).CellType = TextCellType5
        Me.sprUserList1_현재사용중.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList1_현재사용중.Columns.Get(2).Label = "거래처명"
        Me.sprUserList1_현재사용중.Columns.Get(2).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(2).Tag = "거래처명"
        Me.sprUserList1_현재사용중.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(2).Width = 160.0!
        TextCellType6.Static = True
        Me.sprUserList1_현재사용중.Columns.Get(3).CellType = TextCellType6
        Me.sprUserList1_현재사용중.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(3).Label = "부서"
        Me.sprUserList1_현재사용중.Columns.Get(3).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(3).Tag = "부서"
        Me.sprUserList1_현재사용중.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType7.Static = True
        Me.sprUserList1_현재사용중.Columns.Get(4).CellType = TextCellType7
        Me.sprUserList1_현재사용중.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprUserList1_현재사용중.Columns.Get(4).Label = "직급"
        Me.sprUserList1_현재사용중.Columns.Get(4).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(4).Tag = "직급"
        Me.sprUserList1_현재사용중.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(4).Width = 75.0!
        Me.sprUserList1_현재사용중.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(5).Label = "등록일자"
        Me.sprUserList1_현재사용중.Columns.Get(5).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(5).Tag = "등록일자"
        Me.sprUserList1_현재사용중.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(5).Width = 90.0!
        Me.sprUserList1_현재사용중.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(6).Label = "중지일자"
        Me.sprUserList1_현재사용중.Columns.Get(6).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(6).Tag = "중지일자"
        Me.sprUserList1_현재사용중.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(6).Width = 90.0!
        Me.sprUserList1_현재사용중.Columns.Get(7).Label = "권한"
        Me.sprUserList1_현재사용중.Columns.Get(7).Tag = "권한"
        Me.sprUserList1_현재사용중.Columns.Get(7).Width = 140.0!
        Me.sprUserList1_현재사용중.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(8).Label = "최초등록일시"
        Me.sprUserList1_현재사용중.Columns.Get(8).Tag = "최초등록일시"
        Me.sprUserList1_현재사용중.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprUserList1_현재사용중.Columns.Get(8).Width = 125.0!
        Me.sprUserList1_현재사용중.Columns.Get(9).Label = "등록담당자"
        Me.sprUserList1_현재사용중.Columns.Get(9).Tag = "등록담당자"
        Me.sprUserList1_현재사용중.Columns.Get(9).Width = 80.0!
        Me.sprUserList1_현재사용중.Columns.Get(10).Label = "최종수정일시"
        Me.sprUserList1_현재사용중.Columns.Get(10).Tag = "최종수정일시"
        Me.sprUserList1_현재사용중.Columns.Get(10).Width = 125.0!
        Me.sprUserList1_현재사용중.Columns.Get(11).Label = "수정담당자"
        Me.sprUserList1_현재사용중.Columns.Get(11).Tag = "수정담당자"
        Me.sprUserList1_현재사용중.Columns.Get(11).Width = 80.0!
        Me.sprUserList1_현재사용중.Columns.Get(12).Label = "비밀번호변경일자"
        Me.sprUserList1_현재사용중.Columns.Get(12).Locked = True
        Me.sprUserList1_현재사용중.Columns.Get(12).SortIndicator = FarPoint.Win.Spread.Model.SortIndicator.None
        Me.sprUserList1_현재사용중.Columns.Get(12).Tag = "비밀번호변경일자"
        Me.sprUserList1_현재사용중.Columns.Get(12).Width = 125.0!
        Me.sprUserList1_현재사용중.DataAutoSizeColumns = False
        Me.sprUserList1_현재사용중.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprUserList1_현재사용중.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprUserList1_현재사용중.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprUserList1_현재사용중.RowHeader.Columns.Default.Resizable = False
        Me.sprUserList1_현재사용중.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprUserList1_현재사용중.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprUserList1_현재사용중.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprUserList1_현재사용중.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprUserList1_현재사용중.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprUserList1_현재사용중.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprUserList1_현재사용중.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprUserList1_현재사용중.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprUserList1_현재사용중.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(708, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 560)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'pnlBon
        '
        Me.pnlBon.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlBon.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlBon.Controls.Add(Me.Panel1)
        Me.pnlBon.Controls.Add(Me.btnVender)
        Me.pnlBon.Controls.Add(Me.btnChange)
        Me.pnlBon.Controls.Add(Me.cmbVender)
        Me.pnlBon.Controls.Add(Me.cmbSebuCode)
        Me.pnlBon.Controls.Add(Me.cmbPart)
        Me.pnlBon.Controls.Add(Me.cmbJikgub)
        Me.pnlBon.Controls.Add(Me.dtpJungji)
        Me.pnlBon.Controls.Add(Me.dtpYmd)
        Me.pnlBon.Controls.Add(Me.txtVender)
        Me.pnlBon.Controls.Add(Me.txtName)
        Me.pnlBon.Controls.Add(Me.txtPass)
        Me.pnlBon.Controls.Add(Me.txtUser)
        Me.pnlBon.Controls.Add(Me.LabelX11)
        Me.pnlBon.Controls.Add(Me.LabelX9)
        Me.pnlBon.Controls.Add(Me.LabelX8)
        Me.pnlBon.Controls.Add(Me.LabelX7)
        Me.pnlBon.Controls.Add(Me.LabelX6)
        Me.pnlBon.Controls.Add(Me.LabelX5)
        Me.pnlBon.Controls.Add(Me.LabelX4)
        Me.pnlBon.Controls.Add(Me.LabelX3)
        Me.pnlBon.Controls.Add(Me.LabelX2)
        Me.pnlBon.Controls.Add(Me.LabelX10)
        Me.pnlBon.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlBon.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBon.Location = New System.Drawing.Point(711, 0)
        Me.pnlBon.Name = "pnlBon"
        Me.pnlBon.Size = New System.Drawing.Size(375, 560)
        Me.pnlBon.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlBon.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor
        Me.pnlBon.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackColor
        Me.pnlBon.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlBon.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlBon.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlBon.Style.GradientAngle = 90
        Me.pnlBon.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chk1)
        Me.Panel1.Controls.Add(Me.chk3)
        Me.Panel1.Controls.Add(Me.chk2)
        Me.Panel1.Location = New System.Drawing.Point(127, 371)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(176, 30)
        Me.Panel1.TabIndex = 9
        '
        'chk1
        '
        Me.chk1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk1.Location = New System.Drawing.Point(3, 3)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(51, 23)
        Me.chk1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk1.TabIndex = 2
        Me.chk1.Text = "입력"
        '
        'chk3
        '
        Me.chk3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk3.Location = New System.Drawing.Point(117, 3)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(51, 23)
        Me.chk3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk3.TabIndex = 3
        Me.chk3.Text = "보기"
        '
        'chk2
        '
        Me.chk2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk2.Location = New System.Drawing.Point(60, 3)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(51, 23)
        Me.chk2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk2.TabIndex = 2
        Me.chk2.Text = "삭제"
        '
        'btnVender
        '
        Me.btnVender.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnVender.BackColor = System.Drawing.Color.Silver
        Me.btnVender.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnVender.Location = New System.Drawing.Point(309, 531)
        Me.btnVender.Name = "btnVender"
        Me.btnVender.Size = New System.Drawing.Size(42, 22)
        Me.btnVender.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF002)
        Me.btnVender.SymbolColor = System.Drawing.Color.SteelBlue
        Me.btnVender.SymbolSize = 12.0!
        Me.btnVender.TabIndex = 48
        Me.btnVender.Visible = False
        '
        'btnChange
        '
        Me.btnChange.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnChange.BackColor = System.Drawing.Color.Silver
        Me.btnChange.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnChange.Location = New System.Drawing.Point(309, 67)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(42, 22)
        Me.btnChange.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF021)
        Me.btnChange.SymbolColor = System.Drawing.Color.SteelBlue
        Me.btnChange.SymbolSize = 12.0!
        Me.btnChange.TabIndex = 47
        '
        'cmbVender
        '
        Me.cmbVender.DisplayMember = "Text"
        Me.cmbVender.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbVender.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVender.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbVender.ForeColor = System.Drawing.Color.Black
        Me.cmbVender.FormattingEnabled = True
        Me.cmbVender.ItemHeight = 17
        Me.cmbVender.Location = New System.Drawing.Point(126, 166)
        Me.cmbVender.Name = "cmbVender"
        Me.cmbVender.Size = New System.Drawing.Size(177, 23)
        Me.cmbVender.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbVender.TabIndex = 4
        '
        'cmbSebuCode
        '
        Me.cmbSebuCode.DisplayMember = "Text"
        Me.cmbSebuCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSebuCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSebuCode.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbSebuCode.ForeColor = System.Drawing.Color.Black
        Me.cmbSebuCode.FormattingEnabled = True
        Me.cmbSebuCode.ItemHeight = 17
        Me.cmbSebuCode.Location = New System.Drawing.Point(126, 510)
        Me.cmbSebuCode.Name = "cmbSebuCode"
        Me.cmbSebuCode.Size = New System.Drawing.Size(177, 23)
        Me.cmbSebuCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSebuCode.TabIndex = 4
        Me.cmbSebuCode.Visible = False
        '
        'cmbPart
        '
        Me.cmbPart.DisplayMember = "Text"
        Me.cmbPart.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPart.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPart.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbPart.ForeColor = System.Drawing.Color.Black
        Me.cmbPart.FormattingEnabled = True
        Me.cmbPart.ItemHeight = 17
        Me.cmbPart.Location = New System.Drawing.Point(118, 532)
        Me.cmbPart.Name = "cmbPart"
        Me.cmbPart.Size = New System.Drawing.Size(177, 23)
        Me.cmbPart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbPart.TabIndex = 5
        Me.cmbPart.Visible = False
        '
        'cmbJikgub
        '
        Me.cmbJikgub.DisplayMember = "Text"
        Me.cmbJikgub.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJikgub.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJikgub.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJikgub.ForeColor = System.Drawing.Color.Black
        Me.cmbJikgub.FormattingEnabled = True
        Me.cmbJikgub.ItemHeight = 17
        Me.cmbJikgub.Location = New System.Drawing.Point(126, 219)
        Me.cmbJikgub.Name = "cmbJikgub"
        Me.cmbJikgub.Size = New System.Drawing.Size(177, 23)
        Me.cmbJikgub.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJikgub.TabIndex = 6
        '
        'dtpJungji
        '
        '
        '
        '
        Me.dtpJungji.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpJungji.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpJungji.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpJungji.ButtonDropDown.Visible = True
        Me.dtpJungji.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpJungji.IsPopupCalendarOpen = False
        Me.dtpJungji.Location = New System.Drawing.Point(126, 326)
        '
        '
        '
        Me.dtpJungji.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJungji.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpJungji.MonthCalendar.ClearButtonVisible = True
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpJungji.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJungji.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtpJungji.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackColor
        Me.dtpJungji.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpJungji.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor
        Me.dtpJungji.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpJungji.MonthCalendar.TodayButtonVisible = True
        Me.dtpJungji.Name = "dtpJungji"
        Me.dtpJungji.Size = New System.Drawing.Size(177, 22)
        Me.dtpJungji.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpJungji.TabIndex = 8
        '
        'dtpYmd
        '
        '
        '
        '
        Me.dtpYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtpYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpYmd.ButtonDropDown.Visible = True
        Me.dtpYmd.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.dtpYmd.IsPopupCalendarOpen = False
        Me.dtpYmd.Location = New System.Drawing.Point(126, 275)
        '
        '
        '
        Me.dtpYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpYmd.MonthCalendar.ClearButtonVisible = True
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackColor
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.DockSiteBackColor
        Me.dtpYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpYmd.MonthCalendar.TodayButtonVisible = True
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(177, 22)
        Me.dtpYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpYmd.TabIndex = 7
        '
        'txtVender
        '
        '
        '
        '
        Me.txtVender.Border.Class = "TextBoxBorder"
        Me.txtVender.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtVender.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtVender.Location = New System.Drawing.Point(126, 503)
        Me.txtVender.Multiline = True
        Me.txtVender.Name = "txtVender"
        Me.txtVender.PreventEnterBeep = True
        Me.txtVender.ReadOnly = True
        Me.txtVender.Size = New System.Drawing.Size(177, 22)
        Me.txtVender.TabIndex = 0
        Me.txtVender.Visible = False
        '
        'txtName
        '
        '
        '
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtName.Location = New System.Drawing.Point(126, 117)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.Size = New System.Drawing.Size(177, 22)
        Me.txtName.TabIndex = 3
        '
        'txtPass
        '
        '
        '
        '
        Me.txtPass.Border.Class = "TextBoxBorder"
        Me.txtPass.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtPass.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtPass.Location = New System.Drawing.Point(126, 67)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.PreventEnterBeep = True
        Me.txtPass.Size = New System.Drawing.Size(177, 22)
        Me.txtPass.TabIndex = 2
        '
        'txtUser
        '
        '
        '
        '
        Me.txtUser.Border.Class = "TextBoxBorder"
        Me.txtUser.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUser.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtUser.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtUser.Location = New System.Drawing.Point(126, 18)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.PreventEnterBeep = True
        Me.txtUser.Size = New System.Drawing.Size(177, 22)
        Me.txtUser.TabIndex = 1
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.White
        Me.LabelX11.Location = New System.Drawing.Point(18, 375)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(103, 25)
        Me.LabelX11.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX11.SymbolSize = 8.0!
        Me.LabelX11.TabIndex = 0
        Me.LabelX11.Text = "  권        한"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.White
        Me.LabelX9.Location = New System.Drawing.Point(18, 325)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(103, 25)
        Me.LabelX9.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX9.SymbolSize = 8.0!
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = "  중지일자"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.Location = New System.Drawing.Point(18, 274)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(103, 25)
        Me.LabelX8.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX8.SymbolSize = 8.0!
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "  등록일자"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.Location = New System.Drawing.Point(18, 218)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(103, 25)
        Me.LabelX7.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX7.SymbolSize = 8.0!
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "  직      급"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.White
        Me.LabelX6.Location = New System.Drawing.Point(18, 531)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(103, 25)
        Me.LabelX6.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX6.SymbolSize = 8.0!
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "  소속그룹"
        Me.LabelX6.Visible = False
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.Location = New System.Drawing.Point(18, 510)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(103, 25)
        Me.LabelX5.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX5.SymbolSize = 8.0!
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "  부      서"
        Me.LabelX5.Visible = False
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.Location = New System.Drawing.Point(18, 166)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(103, 25)
        Me.LabelX4.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX4.SymbolSize = 8.0!
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "  거  래  처"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(18, 116)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(103, 25)
        Me.LabelX3.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX3.SymbolSize = 8.0!
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "  이      름"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(18, 66)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(103, 25)
        Me.LabelX2.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX2.SymbolSize = 8.0!
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "  비밀번호"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.SteelBlue
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.White
        Me.LabelX10.Location = New System.Drawing.Point(18, 17)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(103, 25)
        Me.LabelX10.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF04B)
        Me.LabelX10.SymbolSize = 8.0!
        Me.LabelX10.TabIndex = 0
        Me.LabelX10.Text = "  사용자 ID"
        '
        'frmCareUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1086, 596)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "사용자 관리"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.sprUserList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprUserList1_현재사용중, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBon.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dtpJungji, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBon As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtManagerPass As System.Windows.Forms.TextBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnKita As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnVender As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnChange As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbSebuCode As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPart As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbJikgub As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpJungji As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtPass As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUser As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents sprUserList1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprUserList1_현재사용중 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtVender As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbVender As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
