' Lists care, diaper and other fee receipts for a date range in the sprList sheet, filtered by
' chart number and vendor, with Excel export and printing. The constructor sets up the controls
' and fills the vendor combo, and Load runs the first search before FormLoadChk lets the buttons
' act. ListLoad checks the dates and shows the progress bar, then batchCareList queries the joined
' batch and batch-list rows. Each row is merged by typeMerge and written as one sheet row.
' SearchCancel is shared by that row loop and the cancel button and form close, which can run
' mid-search because the loop calls DoEvents.
Imports cspModCommon
Imports cspModComSpread

Public Class frmCarePaymentCareList
    ''' <summary>
    ''' Becomes True only after the first ListLoad in Load finishes, so btn_Click ignores every
    ''' button, Cancel included, during that first search.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Read once per row by batchCareList, set by the Cancel button and by closing the form, and
    ''' reset to False at the start of each ListLoad.
    ''' </summary>
    Dim SearchCancel As Boolean = False
    Dim PusrR As cspVarSetup.clsVarSetup.userRecord

    Public Sub New(usrR As cspVarSetup.clsVarSetup.userRecord)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' Controls are touched only after InitializeComponent, which creates them.
        PusrR = usrR
        ' Form의 기본 설정
        modCareList.txtChartEvent_Set(txtChart)
        ' The sheet starts empty and is filled by the search that Load runs.
        sprList.Sheets(0).RowCount = 0
        ' Both pickers default to today, so the first search covers only today's receipts.
        StartDatePicker.Value = Now
        EndDatePicker.Value = Now
        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ' Filled here, before Load, so cmbVender already has a selection when the first ListLoad
        ' reads its text.
        LoadVenCombo()
    End Sub

#Region " Form 진입 및 종료 "
    Private Sub frmCarePaymentCareList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ListLoad()
        FormLoadChk = True
    End Sub

    Private Sub frmCarePaymentCareList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' A search still running through DoEvents sees this flag at its next row and stops.
        SearchCancel = True
        Me.Dispose()
    End Sub

    Private Sub frmCarePaymentCareList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub
#End Region

#Region "버튼클릭"
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnExcel.Click, btnPrint.Click,
            btnSearch.Click, btnCancel.Click
        If FormLoadChk = False Then Exit Sub
        ' Dispatches on the sender's control name through late binding, so each handled button
        ' must keep a distinct Name.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
                Exit Sub
            Case btnExcel.Name
                cspModComSpread.modComSpread.SaveExcel("케어금액수납리스트", sprList, True)
            Case btnCancel.Name
                ' If a search is running, the loop sees the flag right after its DoEvents call,
                ' before it writes another row, then shows the cancel message and exits.
                SearchCancel = True
                sprList.Sheets(0).RowCount = 0
                Exit Sub
            Case btnSearch.Name
                ' The bar is visible only while ListLoad runs, so this blocks a second, nested
                ' search started from a click handled inside DoEvents.
                If bar.Visible Then Exit Sub
                ListLoad()
                Exit Sub
            Case btnPrint.Name
                Dim msgstr As String
                Dim titlestr As String
                Dim msgSTr2 As String
                Dim headStr As String
                Dim headStr2 As String

                msgstr = Format(Now, "yyyy-MM-dd")

                ' FarPoint print header codes: /fn sets the font name, /fz the size, and /fb0,
                ' /fi0 and /fu0 turn bold, italic and underline off. In the header strings, /c, /l
                ' and /r align text, /n breaks the line and /p prints the page number.
                titlestr = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
                msgSTr2 = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
                headStr = "/c" & titlestr & "케어 금액 수납 리스트" & "/n /n "
                headStr2 = "/l" & msgSTr2 & "출력일자 : " & msgstr & "/r#Page : /p/n "
                modCareList.SpreadPrint(sprList, 0, headStr, headStr2, True, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show)

        End Select
    End Sub
#End Region

#Region "ListLoad()"
    Private Sub ListLoad()
        Dim Chart As String
        Dim Symd As String
        Dim Eymd As String

        ' Takes the first space-separated token, so "00123 ABC" gives "00123". An empty box gives
        ' an empty chart, and then no chart filter is applied.
        Chart = Trim(Split(Trim(txtChart.Text), " ")(0))
        Symd = Format(StartDatePicker.Value, "yyyyMMdd")
        Eymd = Format(EndDatePicker.Value, "yyyyMMdd")

        ' Both values are fixed-length yyyyMMdd strings, so comparing them as strings orders them
        ' as dates.
        If Symd > Eymd Then
            Msg("시작일자가 종료일자보더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Without this reset, a cancel from an earlier search would abort the new one at its first
        ' row.
        SearchCancel = False
        bar.Value = 0
        bar.Text = ""
        bar.Visible = True
        Call batchCareList(Symd, Eymd, Chart)

        ' Reached after a normal end, a cancel or an empty result, because batchCareList always
        ' returns normally. Hiding the bar allows Search again.
        bar.Visible = False

    End Sub
    Private Sub batchCareList(Symd As String, Eymd As String, Chart As String)
        Dim dt As DataTable
        Dim sql As String
        Dim i As Integer
        Dim nRow As Integer
        ' The options are captured once, so changes made during the DoEvents calls do not affect a
        ' search already running.
        Dim ovChk As Boolean = chkOverLap.Checked
        ' Combo items have the form "code | name", so the first four characters are the vendor
        ' code.
        Dim vender As String = Strings.Left(Trim(cmbVender.Text), 4)
        Dim unkonwn As Boolean = chkUnkonwn.Checked

        ' Cleared before the query, so an empty result leaves an empty sheet without any message.
        sprList.Sheets(0).RowCount = 0

        sql = " SELECT * FROM snbatch, snbatchlist "
        sql = sql & " WHERE snb_auto = snbl_snbauto "
        sql = sql & " AND snbl_section = '1' "
        ' Both bounds are inclusive on the receipt date of the list row.
        sql = sql & " AND snbl_snymd >= '" & Symd & "' "
        sql = sql & " AND snbl_snymd <= '" & Eymd & "' "
        If Trim(Chart) <> "" Then
            sql = sql & " AND snb_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
        End If
        ' Rows whose dc flag is '1' are excluded at both the batch and the list level.
        sql = sql & " AND snb_dc <> '1' "
        sql = sql & " AND snbl_dc <> '1' "

        ' "0000" is the all-vendors item, and an empty code also skips the filter. With the
        ' unregistered box checked, code '9999' rows are added to the chosen vendor's rows.
        If vender <> "" And vender <> "0000" Then
            If unkonwn Then
                sql = sql & " AND snb_vender in ( '" & vender & "', '9999' ) "
            Else
                sql = sql & " AND snb_vender = '" & vender & "' "
            End If
        End If
        ' The date must be the first sort key, because the loop below groups rows by a change of
        ' date.
        sql = sql & " ORDER BY snbl_snymd ASC, snb_chart ASC, snb_auto ASC, snbl_seq ASC "

        dt = My_SELECT(myCon, sql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With sprList.Sheets(0)
            i = 0
            nRow = dt.Rows.Count
            .RowCount = nRow

            Dim ymd As String = ""

            For Each rs As DataRow In dt.Rows
                ' Lets pending UI events run, so the Cancel click or a form close can set
                ' SearchCancel between rows.
                Call DoEvents(50)
                If SearchCancel Then
                    Msg("검색이 취소되었습니다", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                Dim snbR As snbRecord = snbReadFromRs(rs)
                ' Both records are read from the same joined row.
                Dim snblR As snblRecord = snblReadFromDR(rs, False)
                Dim careR As careSunapRecord = typeMerge(snbR, snblR)

                Dim ymdChk As Boolean = False

                ' On the first row of each new date after the first one, BorderSet draws a thick
                ' DeepSkyBlue border that separates the date groups.
                If ymd <> careR.Ymd Then
                    If ymd <> "" Then
                        cspModComSpread.modComSpread.BorderSet(sprList.Sheets(0), i, 0, i, .ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(6, Color.DeepSkyBlue), False, True, False, False)
                    End If
                    ymdChk = True
                    ymd = careR.Ymd
                End If

                ' The date is shown only on the first row of a group, unless the overlap box asks
                ' for it on every row.
                If ovChk = True Or ymdChk = True Then
                    ' Val turns the yyyyMMdd string into a number, and the "0000-00-00" mask turns
                    ' it into yyyy-MM-dd.
                    .Cells(i, .Columns("수납일자").Index).Value = Format(Val(careR.Ymd), "0000-00-00")
                End If
                .Cells(i, .Columns("차트번호").Index).Value = careR.Chart
                .Cells(i, .Columns("수진자명").Index).Value = careR.Suname
                .Cells(i, .Columns("성").Index).Value = careR.Sex
                .Cells(i, .Columns("나이").Index).Value = careR.Age

                .Cells(i, .Columns("입원일자").Index).Value = Format(Val(careR.Ibymd), "0000-00-00")
                .Cells(i, .Columns("병실").Index).Value = BscodeStr(careR.bsCode)

                ' The "#,###" mask shows 1234567 as "1,234,567" and shows zero as an empty cell.
                .Cells(i, .Columns("대상금액(간병비)").Index).Value = Format(careR.careR.Kumak, "#,###")
                .Cells(i, .Columns("현금금액(간병비)").Index).Value = Format(careR.careR.cashKumak, "#,###")
                .Cells(i, .Columns("카드수납(간병비)").Index).Value = Format(careR.careR.cardKumak, "#,###")
                .Cells(i, .Columns("할인금액(간병비)").Index).Value = Format(careR.careR.dcKumak, "#,###")
                .Cells(i, .Columns("선할인금액(간병비)").Index).Value = Format(careR.careR.sdcKumak, "#,###")

                .Cells(i, .Columns("대상금액(기저귀)").Index).Value = Format(careR.daiperR.Kumak, "#,###")
                .Cells(i, .Columns("현금금액(기저귀)").Index).Value = Format(careR.daiperR.cashKumak, "#,###")
                .Cells(i, .Columns("카드수납(기저귀)").Index).Value = Format(careR.daiperR.cardKumak, "#,###")
                .Cells(i, .Columns("할인금액(기저귀)").Index).Value = Format(careR.daiperR.dcKumak, "#,###")
                .Cells(i, .Columns("선할인금액(기저귀)").Index).Value = Format(careR.daiperR.sdcKumak, "#,###")

                .Cells(i, .Columns("대상금액(기타)").Index).Value = Format(careR.etcR.Kumak, "#,###")
                .Cells(i, .Columns("현금금액(기타)").Index).Value = Format(careR.etcR.cashKumak, "#,###")
                .Cells(i, .Columns("카드수납(기타)").Index).Value = Format(careR.etcR.cardKumak, "#,###")
                .Cells(i, .Columns("할인금액(기타)").Index).Value = Format(careR.etcR.dcKumak, "#,###")
                .Cells(i, .Columns("선할인금액(기타)").Index).Value = Format(careR.etcR.sdcKumak, "#,###")

                .Cells(i, .Columns("대상금액(합계)").Index).Value = Format(careR.totalR.Kumak, "#,###")
                .Cells(i, .Columns("현금금액(합계)").Index).Value = Format(careR.totalR.cashKumak, "#,###")
                .Cells(i, .Columns("카드금액(합계)").Index).Value = Format(careR.totalR.cardKumak, "#,###")
                .Cells(i, .Columns("수납총액(합계)").Index).Value = Format(careR.totalR.snKumak, "#,###")

                .Cells(i, .Columns("할인금액(합계)").Index).Value = Format(careR.totalR.dcKumak, "#,###")
                .Cells(i, .Columns("선할인금액(합계)").Index).Value = Format(careR.totalR.sdcKumak, "#,###")
                .Cells(i, .Columns("선납차감금(합계)").Index).Value = Format(careR.totalR.depositKumak, "#,###")
                .Cells(i, .Columns("미납금액(합계)").Index).Value = Format(careR.totalR.restKumak, "#,###")

                .Cells(i, .Columns("해당년월(대상)").Index).Value = Format(Val(careR.Ym), "0000-00")
                .Cells(i, .Columns("시작일자(대상)").Index).Value = Format(Val(careR.Fymd), "0000-00-00")
                ' An empty end date stays blank. Otherwise Val("") would give 0 and print as
                ' "0000-00-00".
                .Cells(i, .Columns("종료일자(대상)").Index).Value = IIf(careR.Lymd = "", "", Format(Val(careR.Lymd), "0000-00-00"))
                .Cells(i, .Columns("참고사항(대상)").Index).Value = careR.Chamgo
                .Cells(i, .Columns("사용자").Index).Value = careR.Username

                ' Runs one vendor query per row, except for code 9999.
                .Cells(i, .Columns("거래처").Index).Value = LoadVenNM(careR.Vender)

                .Rows(i).Height = .GetPreferredRowHeight(i)
                i += 1
                ' With i = 3 of nRow = 8, 3/8*100 = 37.5 is truncated to 37.
                bar.Value = Int(i / nRow * 100)
                bar.Text = bar.Value & "%"

            Next

        End With

        dt = Nothing
    End Sub


    ''' <summary>
    ''' Target amounts (Kumak) come from the batch header, while the cash, card and discount parts
    ''' come from the list row. For example, care cash 30000, diaper cash 5000 and card total 20000
    ''' give a cash total of 35000 and snKumak 55000. Discounts are not added into snKumak.
    ''' </summary>
    Private Function typeMerge(snbR As snbRecord, snblR As snblRecord) As careSunapRecord
        Dim careR As careSunapRecord

        careR = New careSunapRecord
        With careR
            .Ymd = snblR.Snymd
            .Chart = snbR.Chart
            .Suname = snbR.Suname
            .Sex = snbR.Sex
            .Age = snbR.Age
            .Ibymd = snbR.Ibymd
            .bsCode = snbR.bsCode

            .careR.Kumak = snbR.careKumak
            .careR.cashKumak = snblR.careCashKumak
            .careR.cardKumak = snblR.careCardKumak
            .careR.dcKumak = snblR.careDcKumak
            .careR.sdcKumak = snblR.careSDcKumak

            .daiperR.Kumak = snbR.daiperKumak
            .daiperR.cashKumak = snblR.daiperCashKumak
            .daiperR.cardKumak = snblR.daiperCardKumak
            .daiperR.dcKumak = snblR.daiperDcKumak
            .daiperR.sdcKumak = snblR.daiperSDcKumak

            .etcR.Kumak = snbR.etcKumak
            .etcR.cashKumak = snblR.etcCashKumak
            .etcR.cardKumak = snblR.etcCardKumak
            .etcR.dcKumak = snblR.etcDcKumak
            .etcR.sdcKumak = snblR.etcSDcKumak

            .totalR.Kumak = .careR.Kumak + .daiperR.Kumak + .etcR.Kumak
            .totalR.cashKumak = .careR.cashKumak + .daiperR.cashKumak + .etcR.cashKumak
            .totalR.cardKumak = .careR.cardKumak + .daiperR.cardKumak + .etcR.cardKumak
            .totalR.dcKumak = .careR.dcKumak + .daiperR.dcKumak + .etcR.dcKumak
            .totalR.sdcKumak = .careR.sdcKumak + .daiperR.sdcKumak + .etcR.sdcKumak
            .totalR.snKumak = .totalR.cashKumak + .totalR.cardKumak
            .totalR.depositKumak = snblR.depositKumak
            .totalR.depositRest = snblR.depositRest
            ' The unpaid total is the sum of the three per-category balances on the list row.
            .totalR.restKumak = snblR.careRest + snblR.daiperRest + snblR.etcRest

            .Ym = snbR.Ym
            .Fymd = snbR.Fymd
            .Lymd = snbR.Lymd
            .Chamgo = snbR.Chamgo
            .Username = snblR.inUser
            .Vender = snbR.Vender
        End With

        typeMerge = careR

    End Function
#End Region

#Region "거래처 Load"
    Private Sub LoadVenCombo()
        Dim sql As String
        Dim Bu As String = ""

        cmbVender.Items.Clear()

        ' Users with Part "9" get the all-vendors item first and every active vendor. Other users
        ' see only their own vendor (Bu), plus the "9999" unregistered item, which is always
        ' added.
        If mUsrR.Part = "9" Then
            cmbVender.Items.Add("0000 | 전체")
        End If
        cmbVender.Items.Add("9999 | 미등록")

        ' A vendor is active when its end date is today or later and its dc flag is '0'.
        sql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If mUsrR.Part <> "9" Then

            sql = sql & " AND vender_auto = '" & mUsrR.Bu & "' "
        End If
        Dim dt As DataTable = My_SELECT(myCon, sql, "care")
        If dt.Rows.Count = 0 Then
            ' With no active vendors, the first item is selected: the all-vendors item for Part
            ' "9", otherwise the unregistered item.
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each rs As DataRow In dt.Rows
            cmbVender.Items.Add(Trim(rs.Item("vender_auto") & "") & " | " & Trim(rs.Item("vender_nm") & ""))

            ' Builds the item text for the user's own vendor so it can be preselected.
            If Trim(rs.Item("vender_auto") & "") = mUsrR.Bu Then
                Bu = Trim(rs.Item("vender_auto") & "") & " | " & Trim(rs.Item("vender_nm") & "")
            End If
        Next

        If Bu <> "" Then
            cmbVender.SelectedItem = Bu
        Else
            cmbVender.SelectedIndex = 0
        End If

        dt = Nothing
    End Sub

    Private Function LoadVenNM(Code As String) As String
        Dim sql As String
        Dim dt As DataTable

        ' The unregistered code returns its label without a query. An unknown code returns an
        ' empty name.
        If Code = "9999" Then
            LoadVenNM = "미등록"
            Exit Function
        End If
        sql = " SELECT vender_nm FROM vender WHERE vender_auto = '" & Code & "' "

        dt = My_SELECT(myCon, sql, "care")
        If dt.Rows.Count = 0 Then
            LoadVenNM = ""
        Else
            LoadVenNM = Trim(dt.Rows(0).Item("vender_nm") & "")
        End If

    End Function

    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter
        ' Reloads the combo every time it gets focus. Because Items.Clear runs first, an earlier
        ' choice is replaced by the default selection.
        Call LoadVenCombo()
    End Sub
#End Region


End Class
