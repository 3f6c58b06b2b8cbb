<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCareAddVender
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
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCareAddVender))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancle = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.txtManagerPass = New System.Windows.Forms.TextBox()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sprVender = New FarPoint.Win.Spread.FpSpread()
        Me.sprVender_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.CompanyInfoPanel = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.pbox2 = New System.Windows.Forms.PictureBox()
        Me.StampPictureBox = New System.Windows.Forms.PictureBox()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.EndDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.StartDatePicker = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtUpjong = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUptae = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtUpCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtAddress = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEmail = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtFax = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtTel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCeo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSaup = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVender2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtVender = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        CType(Me.sprVender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprVender_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CompanyInfoPanel.SuspendLayout()
        CType(Me.pbox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StampPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.LabelX14)
        Me.PanelEx1.Controls.Add(Me.LabelX13)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.Controls.Add(Me.txtManagerPass)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1095, 39)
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
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancle)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDelete)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSave)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(718, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(377, 39)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(302, 0)
        Me.btnExit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 38)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolSize = 14.0!
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        Me.btnExit.TextColor = System.Drawing.Color.Red
        '
        'btnCancle
        '
        Me.btnCancle.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancle.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnCancle.Location = New System.Drawing.Point(227, 0)
        Me.btnCancle.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancle.Name = "btnCancle"
        Me.btnCancle.Size = New System.Drawing.Size(75, 38)
        Me.btnCancle.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancle.Symbol = ChrW(&HF01E)
        Me.btnCancle.SymbolSize = 14.0!
        Me.btnCancle.TabIndex = 0
        Me.btnCancle.Text = "취소"
        Me.btnCancle.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Location = New System.Drawing.Point(152, 0)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 38)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnDelete.Symbol = ChrW(&HF014)
        Me.btnDelete.SymbolSize = 14.0!
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "삭제"
        Me.btnDelete.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(77, 0)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 38)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 14.0!
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        Me.btnSave.TextColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(236, Byte), Integer))
        '
        'LabelX14
        '
        Me.LabelX14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX14.BackColor = System.Drawing.Color.Yellow
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Location = New System.Drawing.Point(651, 17)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(32, 14)
        Me.LabelX14.TabIndex = 0
        '
        'LabelX13
        '
        Me.LabelX13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(537, 17)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(119, 19)
        Me.LabelX13.TabIndex = 0
        Me.LabelX13.Text = "사용 중지 된 거래처"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(-6, 10)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(66, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "관리자"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtManagerPass
        '
        Me.txtManagerPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtManagerPass.Location = New System.Drawing.Point(62, 9)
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
        Me.PanelEx2.Controls.Add(Me.CompanyInfoPanel)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 39)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1095, 719)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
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
        Me.PanelEx4.Controls.Add(Me.sprVender)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(715, 719)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 5
        Me.PanelEx4.Text = "PanelEx4"
        '
        'sprVender
        '
        Me.sprVender.AccessibleDescription = "sprVender, Sheet1, Row 0, Column 0, "
        Me.sprVender.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprVender.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprVender.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprVender.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprVender.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprVender.HorizontalScrollBar.TabIndex = 132
        Me.sprVender.Location = New System.Drawing.Point(0, 0)
        Me.sprVender.Name = "sprVender"
        Me.sprVender.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprVender_Sheet1})
        Me.sprVender.Size = New System.Drawing.Size(715, 719)
        Me.sprVender.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprVender.TabIndex = 0
        Me.sprVender.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprVender.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprVender.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprVender.VerticalScrollBar.TabIndex = 133
        '
        'sprVender_Sheet1
        '
        Me.sprVender_Sheet1.Reset()
        Me.sprVender_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprVender_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprVender_Sheet1.ColumnCount = 14
        Me.sprVender_Sheet1.RowCount = 1
        Me.sprVender_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprVender_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprVender_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "거래처명"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "상호명"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "사업자"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "대표"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "전화번호"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "팩스번호"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "EMAIL"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "주소"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "업종코드"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "업태"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "업종"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "등록일자"
        Me.sprVender_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "중지일자"
        Me.sprVender_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprVender_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprVender_Sheet1.Columns.Get(0).Locked = True
        Me.sprVender_Sheet1.Columns.Get(0).Tag = "no"
        Me.sprVender_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprVender_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(1).Label = "거래처명"
        Me.sprVender_Sheet1.Columns.Get(1).Locked = True
        Me.sprVender_Sheet1.Columns.Get(1).Tag = "거래처명"
        Me.sprVender_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(1).Width = 120.0!
        Me.sprVender_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(2).Label = "상호명"
        Me.sprVender_Sheet1.Columns.Get(2).Locked = True
        Me.sprVender_Sheet1.Columns.Get(2).Tag = "상호명"
        Me.sprVender_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(2).Width = 120.0!
        Me.sprVender_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(3).Label = "사업자"
        Me.sprVender_Sheet1.Columns.Get(3).Locked = True
        Me.sprVender_Sheet1.Columns.Get(3).Tag = "사업자"
        Me.sprVender_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprVender_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(4).Label = "대표"
        Me.sprVender_Sheet1.Columns.Get(4).Locked = True
        Me.sprVender_Sheet1.Columns.Get(4).Tag = "대표"
        Me.sprVender_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(5).Label = "전화번호"
        Me.sprVender_Sheet1.Columns.Get(5).Locked = True
        Me.sprVender_Sheet1.Columns.Get(5).Tag = "전화번호"
        Me.sprVender_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(5).Width = 100.0!
        Me.sprVender_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(6).Label = "팩스번호"
        Me.sprVender_Sheet1.Columns.Get(6).Locked = True
        Me.sprVender_Sheet1.Columns.Get(6).Tag = "팩스번호"
        Me.sprVender_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(6).Width = 100.0!
        Me.sprVender_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(7).Label = "EMAIL"
        Me.sprVender_Sheet1.Columns.Get(7).Locked = True
        Me.sprVender_Sheet1.Columns.Get(7).Tag = "email"
        Me.sprVender_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(7).Width = 130.0!
        Me.sprVender_Sheet1.Columns.Get(8).Label = "주소"
        Me.sprVender_Sheet1.Columns.Get(8).Locked = True
        Me.sprVender_Sheet1.Columns.Get(8).Tag = "주소"
        Me.sprVender_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(8).Width = 220.0!
        Me.sprVender_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(9).Label = "업종코드"
        Me.sprVender_Sheet1.Columns.Get(9).Locked = True
        Me.sprVender_Sheet1.Columns.Get(9).Tag = "업종코드"
        Me.sprVender_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(10).Label = "업태"
        Me.sprVender_Sheet1.Columns.Get(10).Locked = True
        Me.sprVender_Sheet1.Columns.Get(10).Tag = "업태"
        Me.sprVender_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(10).Width = 75.0!
        Me.sprVender_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(11).Label = "업종"
        Me.sprVender_Sheet1.Columns.Get(11).Locked = True
        Me.sprVender_Sheet1.Columns.Get(11).Tag = "업종"
        Me.sprVender_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(11).Width = 75.0!
        Me.sprVender_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(12).Label = "등록일자"
        Me.sprVender_Sheet1.Columns.Get(12).Locked = True
        Me.sprVender_Sheet1.Columns.Get(12).Tag = "등록일자"
        Me.sprVender_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(12).Width = 95.0!
        Me.sprVender_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(13).Label = "중지일자"
        Me.sprVender_Sheet1.Columns.Get(13).Locked = True
        Me.sprVender_Sheet1.Columns.Get(13).Tag = "중지일자"
        Me.sprVender_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprVender_Sheet1.Columns.Get(13).Width = 95.0!
        Me.sprVender_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprVender_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprVender_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprVender_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprVender_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprVender_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprVender_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprVender_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprVender_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter1.Location = New System.Drawing.Point(715, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 719)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'CompanyInfoPanel
        '
        Me.CompanyInfoPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.CompanyInfoPanel.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX18)
        Me.CompanyInfoPanel.Controls.Add(Me.pbox2)
        Me.CompanyInfoPanel.Controls.Add(Me.StampPictureBox)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX19)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX17)
        Me.CompanyInfoPanel.Controls.Add(Me.EndDatePicker)
        Me.CompanyInfoPanel.Controls.Add(Me.StartDatePicker)
        Me.CompanyInfoPanel.Controls.Add(Me.txtUpjong)
        Me.CompanyInfoPanel.Controls.Add(Me.txtUptae)
        Me.CompanyInfoPanel.Controls.Add(Me.txtUpCode)
        Me.CompanyInfoPanel.Controls.Add(Me.txtAddress)
        Me.CompanyInfoPanel.Controls.Add(Me.txtEmail)
        Me.CompanyInfoPanel.Controls.Add(Me.txtFax)
        Me.CompanyInfoPanel.Controls.Add(Me.txtTel)
        Me.CompanyInfoPanel.Controls.Add(Me.txtCeo)
        Me.CompanyInfoPanel.Controls.Add(Me.txtSaup)
        Me.CompanyInfoPanel.Controls.Add(Me.txtVender2)
        Me.CompanyInfoPanel.Controls.Add(Me.txtCode)
        Me.CompanyInfoPanel.Controls.Add(Me.txtVender)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX9)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX8)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX7)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX12)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX6)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX5)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX4)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX3)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX11)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX10)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX2)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX16)
        Me.CompanyInfoPanel.Controls.Add(Me.LabelX15)
        Me.CompanyInfoPanel.DisabledBackColor = System.Drawing.Color.Empty
        Me.CompanyInfoPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.CompanyInfoPanel.Location = New System.Drawing.Point(718, 0)
        Me.CompanyInfoPanel.Name = "CompanyInfoPanel"
        Me.CompanyInfoPanel.Size = New System.Drawing.Size(377, 719)
        Me.CompanyInfoPanel.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.CompanyInfoPanel.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.CompanyInfoPanel.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.CompanyInfoPanel.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.CompanyInfoPanel.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.CompanyInfoPanel.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.CompanyInfoPanel.Style.GradientAngle = 90
        Me.CompanyInfoPanel.TabIndex = 0
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX18.ForeColor = System.Drawing.Color.White
        Me.LabelX18.Location = New System.Drawing.Point(17, 276)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(111, 25)
        Me.LabelX18.Symbol = ChrW(&HF0DA)
        Me.LabelX18.SymbolSize = 10.0!
        Me.LabelX18.TabIndex = 16
        Me.LabelX18.Text = "  주         소"
        '
        'pbox2
        '
        Me.pbox2.BackColor = System.Drawing.Color.White
        Me.pbox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbox2.Location = New System.Drawing.Point(134, 599)
        Me.pbox2.Name = "pbox2"
        Me.pbox2.Size = New System.Drawing.Size(229, 104)
        Me.pbox2.TabIndex = 15
        Me.pbox2.TabStop = False
        '
        'StampPictureBox
        '
        Me.StampPictureBox.BackColor = System.Drawing.Color.White
        Me.StampPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.StampPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StampPictureBox.Location = New System.Drawing.Point(134, 505)
        Me.StampPictureBox.Name = "StampPictureBox"
        Me.StampPictureBox.Size = New System.Drawing.Size(229, 88)
        Me.StampPictureBox.TabIndex = 15
        Me.StampPictureBox.TabStop = False
        '
        'LabelX19
        '
        Me.LabelX19.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX19.ForeColor = System.Drawing.Color.White
        Me.LabelX19.Location = New System.Drawing.Point(17, 602)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(111, 25)
        Me.LabelX19.Symbol = ChrW(&HF0DA)
        Me.LabelX19.SymbolSize = 10.0!
        Me.LabelX19.TabIndex = 0
        Me.LabelX19.Text = "  로         고"
        '
        'LabelX17
        '
        Me.LabelX17.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX17.ForeColor = System.Drawing.Color.White
        Me.LabelX17.Location = New System.Drawing.Point(17, 505)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(111, 25)
        Me.LabelX17.Symbol = ChrW(&HF0DA)
        Me.LabelX17.SymbolSize = 10.0!
        Me.LabelX17.TabIndex = 0
        Me.LabelX17.Text = "  직         인"
        '
        'EndDatePicker
        '
        '
        '
        '
        Me.EndDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.EndDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndDatePicker.ButtonDropDown.Visible = True
        Me.EndDatePicker.IsPopupCalendarOpen = False
        Me.EndDatePicker.Location = New System.Drawing.Point(134, 474)
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndDatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.EndDatePicker.Name = "EndDatePicker"
        Me.EndDatePicker.Size = New System.Drawing.Size(229, 21)
        Me.EndDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.EndDatePicker.TabIndex = 14
        '
        'StartDatePicker
        '
        '
        '
        '
        Me.StartDatePicker.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.StartDatePicker.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.StartDatePicker.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.StartDatePicker.ButtonDropDown.Visible = True
        Me.StartDatePicker.IsPopupCalendarOpen = False
        Me.StartDatePicker.Location = New System.Drawing.Point(134, 439)
        '
        '
        '
        Me.StartDatePicker.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.StartDatePicker.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.StartDatePicker.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.StartDatePicker.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.StartDatePicker.MonthCalendar.TodayButtonVisible = True
        Me.StartDatePicker.Name = "StartDatePicker"
        Me.StartDatePicker.Size = New System.Drawing.Size(229, 21)
        Me.StartDatePicker.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.StartDatePicker.TabIndex = 13
        '
        'txtUpjong
        '
        '
        '
        '
        Me.txtUpjong.Border.Class = "TextBoxBorder"
        Me.txtUpjong.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUpjong.Location = New System.Drawing.Point(134, 407)
        Me.txtUpjong.Name = "txtUpjong"
        Me.txtUpjong.PreventEnterBeep = True
        Me.txtUpjong.Size = New System.Drawing.Size(229, 21)
        Me.txtUpjong.TabIndex = 12
        '
        'txtUptae
        '
        '
        '
        '
        Me.txtUptae.Border.Class = "TextBoxBorder"
        Me.txtUptae.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUptae.Location = New System.Drawing.Point(134, 375)
        Me.txtUptae.Name = "txtUptae"
        Me.txtUptae.PreventEnterBeep = True
        Me.txtUptae.Size = New System.Drawing.Size(229, 21)
        Me.txtUptae.TabIndex = 11
        '
        'txtUpCode
        '
        '
        '
        '
        Me.txtUpCode.Border.Class = "TextBoxBorder"
        Me.txtUpCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtUpCode.Location = New System.Drawing.Point(134, 344)
        Me.txtUpCode.Name = "txtUpCode"
        Me.txtUpCode.PreventEnterBeep = True
        Me.txtUpCode.Size = New System.Drawing.Size(229, 21)
        Me.txtUpCode.TabIndex = 10
        '
        'txtAddress
        '
        '
        '
        '
        Me.txtAddress.Border.Class = "TextBoxBorder"
        Me.txtAddress.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtAddress.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txtAddress.Location = New System.Drawing.Point(134, 275)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.PreventEnterBeep = True
        Me.txtAddress.Size = New System.Drawing.Size(229, 59)
        Me.txtAddress.TabIndex = 9
        '
        'txtEmail
        '
        '
        '
        '
        Me.txtEmail.Border.Class = "TextBoxBorder"
        Me.txtEmail.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEmail.Location = New System.Drawing.Point(134, 243)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.PreventEnterBeep = True
        Me.txtEmail.Size = New System.Drawing.Size(229, 21)
        Me.txtEmail.TabIndex = 8
        '
        'txtFax
        '
        '
        '
        '
        Me.txtFax.Border.Class = "TextBoxBorder"
        Me.txtFax.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtFax.Location = New System.Drawing.Point(134, 208)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.PreventEnterBeep = True
        Me.txtFax.Size = New System.Drawing.Size(229, 21)
        Me.txtFax.TabIndex = 7
        '
        'txtTel
        '
        '
        '
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Location = New System.Drawing.Point(134, 175)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.Size = New System.Drawing.Size(229, 21)
        Me.txtTel.TabIndex = 6
        '
        'txtCeo
        '
        '
        '
        '
        Me.txtCeo.Border.Class = "TextBoxBorder"
        Me.txtCeo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCeo.Location = New System.Drawing.Point(134, 142)
        Me.txtCeo.Name = "txtCeo"
        Me.txtCeo.PreventEnterBeep = True
        Me.txtCeo.Size = New System.Drawing.Size(229, 21)
        Me.txtCeo.TabIndex = 5
        '
        'txtSaup
        '
        '
        '
        '
        Me.txtSaup.Border.Class = "TextBoxBorder"
        Me.txtSaup.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSaup.Location = New System.Drawing.Point(134, 109)
        Me.txtSaup.Name = "txtSaup"
        Me.txtSaup.PreventEnterBeep = True
        Me.txtSaup.Size = New System.Drawing.Size(229, 21)
        Me.txtSaup.TabIndex = 4
        Me.txtSaup.WatermarkText = "'-'없이 입력해주세요"
        '
        'txtVender2
        '
        '
        '
        '
        Me.txtVender2.Border.Class = "TextBoxBorder"
        Me.txtVender2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtVender2.Location = New System.Drawing.Point(134, 76)
        Me.txtVender2.Name = "txtVender2"
        Me.txtVender2.PreventEnterBeep = True
        Me.txtVender2.Size = New System.Drawing.Size(229, 21)
        Me.txtVender2.TabIndex = 3
        '
        'txtCode
        '
        '
        '
        '
        Me.txtCode.Border.Class = "TextBoxBorder"
        Me.txtCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCode.Location = New System.Drawing.Point(134, 12)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.PreventEnterBeep = True
        Me.txtCode.Size = New System.Drawing.Size(229, 21)
        Me.txtCode.TabIndex = 1
        '
        'txtVender
        '
        '
        '
        '
        Me.txtVender.Border.Class = "TextBoxBorder"
        Me.txtVender.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtVender.Location = New System.Drawing.Point(134, 43)
        Me.txtVender.Name = "txtVender"
        Me.txtVender.PreventEnterBeep = True
        Me.txtVender.Size = New System.Drawing.Size(229, 21)
        Me.txtVender.TabIndex = 2
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.White
        Me.LabelX9.Location = New System.Drawing.Point(17, 407)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(111, 25)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 0
        Me.LabelX9.Text = " 업          종"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.White
        Me.LabelX8.Location = New System.Drawing.Point(17, 375)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(111, 25)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 0
        Me.LabelX8.Text = "  업         태"
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.White
        Me.LabelX7.Location = New System.Drawing.Point(17, 243)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(111, 25)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 0
        Me.LabelX7.Text = "  E - MAIL"
        '
        'LabelX12
        '
        Me.LabelX12.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.White
        Me.LabelX12.Location = New System.Drawing.Point(17, 343)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(111, 25)
        Me.LabelX12.Symbol = ChrW(&HF0DA)
        Me.LabelX12.SymbolSize = 10.0!
        Me.LabelX12.TabIndex = 0
        Me.LabelX12.Text = "  업 종 코 드"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.White
        Me.LabelX6.Location = New System.Drawing.Point(17, 209)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(111, 25)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 0
        Me.LabelX6.Text = "  팩 스 번 호"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.White
        Me.LabelX5.Location = New System.Drawing.Point(17, 175)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(111, 25)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 0
        Me.LabelX5.Text = "  전 화 번 호"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.White
        Me.LabelX4.Location = New System.Drawing.Point(17, 142)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(111, 25)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "  대          표"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.White
        Me.LabelX3.Location = New System.Drawing.Point(17, 109)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(111, 25)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "  사업자 번호"
        '
        'LabelX11
        '
        Me.LabelX11.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.White
        Me.LabelX11.Location = New System.Drawing.Point(17, 472)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(111, 25)
        Me.LabelX11.Symbol = ChrW(&HF0DA)
        Me.LabelX11.SymbolSize = 10.0!
        Me.LabelX11.TabIndex = 0
        Me.LabelX11.Text = "  중 지 일 자"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.White
        Me.LabelX10.Location = New System.Drawing.Point(17, 439)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(111, 25)
        Me.LabelX10.Symbol = ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 0
        Me.LabelX10.Text = "  등 록 일 자"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Location = New System.Drawing.Point(17, 76)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(111, 25)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "  상   호   명"
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.White
        Me.LabelX16.Location = New System.Drawing.Point(17, 11)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(111, 25)
        Me.LabelX16.Symbol = ChrW(&HF0DA)
        Me.LabelX16.SymbolSize = 10.0!
        Me.LabelX16.TabIndex = 0
        Me.LabelX16.Text = "  코         드"
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.SteelBlue
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.ForeColor = System.Drawing.Color.White
        Me.LabelX15.Location = New System.Drawing.Point(17, 43)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(111, 25)
        Me.LabelX15.Symbol = ChrW(&HF0DA)
        Me.LabelX15.SymbolSize = 10.0!
        Me.LabelX15.TabIndex = 0
        Me.LabelX15.Text = "  거 래 처 명"
        '
        'frmCareAddVender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 758)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCareAddVender"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "거래처 관리"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        CType(Me.sprVender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprVender_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CompanyInfoPanel.ResumeLayout(False)
        CType(Me.pbox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StampPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDatePicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancle As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtManagerPass As System.Windows.Forms.TextBox
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents CompanyInfoPanel As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprVender As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprVender_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents EndDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents StartDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents txtUpjong As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUptae As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtUpCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtEmail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtFax As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCeo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSaup As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtVender2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtVender As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents StampPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtAddress As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents pbox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
End Class
