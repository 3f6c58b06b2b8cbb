' Lists care base-info segments of inpatients on a chosen day, filtered by vender code, and moves
' the ticked rows to another vender from that day on. ListLoad joins snbaseinfo with the admission
' table, keeps each row's snBaseInfoRecord in the Tag of grid column 0, and shows display fields
' through SinfoAddVender. ListSave first checks every ticked row for an already calculated month
' and stops at the first hit. Only when all rows pass does it run UpdateInfo per row, which calls
' frmCareInformation.sinfoUpdate, works out the new segment's start and end, and writes it with
' REPLACE INTO plus a log entry. LoadVenCombo fills both combos with active venders, and the first
' four characters of the combo text serve as the code.
Imports cspModComSpread
Imports cspModCommon

Public Class frmCarePaymentAddVender
    ''' <summary>
    ''' Stays False until the Load event, so the button and grid handlers that test it do nothing
    ''' while the constructor is still setting up controls.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private PUsrR As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Display-only copy of one joined row, used to fill the grid cells. Auto carries sinfo_itauto,
    ''' and the six amount fields are Doubles so they can be number-formatted.
    ''' </summary>
    Private Structure SinfoAddVender
        Dim Vender As String
        Dim Chart As String
        Dim Suname As String
        Dim Birth As String
        Dim Ibymd As String
        Dim Bscode As String
        Dim Guardianname As String
        Dim Guardinatel As String
        Dim Guardianname2 As String
        Dim Guardinatel2 As String
        Dim CareKumak As Double
        Dim Caredaykumak As Double
        Dim Daiperkumak As Double
        Dim Daiperdaykumak As Double
        Dim Etckumak As Double
        Dim Etcdaykumak As Double
        Dim Chamgo As String
        Dim Auto As String
    End Structure

    ''' <summary>
    ''' Combos are filled here, before Load, so ListLoad and ListSave can read cmbVenderSearch and
    ''' cmbVender from the first click on.
    ''' </summary>
    Sub New(ByVal UsrR As cspVarSetup.clsVarSetup.userRecord)

        ' 이 호출은 디자이너에 필요합니다.
        Call InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        PUsrR = UsrR

        dtpInfo.Value = Now
        sprList.Sheets(0).RowCount = 0

        SpreadSetCursor(Me)

        LoadVenCombo()

    End Sub
    Private Sub frmCarePaymentAddVender_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoadChk = True
    End Sub
    Private Sub frmCarePaymentAddVender_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes on close, so a closed instance is not reused.
        Me.Dispose()
    End Sub
    Private Sub frmCarePaymentAddVender_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub
    Private Sub Btn_Click(sender As Object, e As EventArgs) Handles btnSave.Click, btnSearch.Click, btnExit.Click, btnExcel.Click
        If FormLoadChk = False Then Return

        ' Dispatches on the control name of the sender, so any button wired to this handler needs
        ' a distinct Name.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnExcel.Name
                SaveExcel("환자별 거래처 등록 현황", sprList, True)
            Case btnSave.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                End If

                ' The list is reloaded only after a successful save, so rows moved to another
                ' vender drop out when the search vender no longer matches.
                If ListSave() = True Then
                    ListLoad()
                End If
            Case btnSearch.Name
                ListLoad()
        End Select
    End Sub
    Private Function SqlStr(ByVal Value As String) As String
        ' The & "" turns Nothing into an empty string before escaping, so the callers can pass
        ' unset fields. The result is still placed inside quotes by each caller.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value & "")
    End Function
    Private Sub ListLoad()

        Dim chartNo As Integer

        ' Combo items read "code | name", and only the first four characters are kept, e.g. "0000
        ' | 전체" gives "0000". A longer code would be cut off.
        Dim sType As String = Microsoft.VisualBasic.Left(Trim(cmbVenderSearch.Text), 4)
        Dim isYmd As String = Format(dtpInfo.Value, "yyyyMMdd")

        Dim ischk As Boolean = chkUnkonwn.Checked

        Dim strSql As String

        strSql = " SELECT * FROM care.snbaseinfo "
        ' The WHERE clause tests it_ibymd, so base-info rows with no matching admission row are
        ' dropped despite the outer join.
        strSql += " LEFT OUTER JOIN cs2002.it ON sinfo_itauto = it_auto AND sinfo_chart = it_chart "
        '입원기간안에 있어야함
        strSql &= " WHERE it_ibymd <= '" & isYmd & "' "

        ' Rows with it_gubun '2' are kept only if it_teymd falls on or after the chosen day. Every
        ' other it_gubun value passes without an it_teymd check.
        strSql &= " AND ( it_gubun <> '2' OR  " &
                    " ( it_gubun = '2' AND it_teymd >= '" & isYmd & "' ) ) "

        ' This compare is inclusive, so a segment that ends exactly on the chosen day is listed.
        strSql &= " AND sinfo_lastymd >= '" & isYmd & "' "

        '전체가 아니면 조건 다르게
        If Not (sType = "" Or sType = "0000") Then
            ' With chkUnkonwn ticked, rows still on vender 9999 are listed alongside the chosen
            ' vender, so they can be assigned in the same save.
            If ischk = True Then
                strSql &= " AND sinfo_vender in ( '" & SqlStr(sType) & "', '9999' ) "
            Else
                strSql &= " AND sinfo_vender = '" & SqlStr(sType) & "' "
            End If
        End If

        ' Sorting by vender first puts equal codes on adjacent rows, which MergeCell relies on to
        ' join them into one block per vender.
        strSql &= " ORDER BY sinfo_vender ASC ,it_ibymd DESC, it_chart ASC "

        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, "")

        Dim sprView As FarPoint.Win.Spread.SheetView
        sprView = sprList.Sheets(0)
        sprView.RowCount = 0

        If dt.Rows.Count = 0 Then Return
        sprView.RowCount = dt.Rows.Count

        chartNo = 0
        bar.Maximum = dt.Rows.Count

        For Each dtRow As DataRow In dt.Rows
            Dim sav As SinfoAddVender = FormReadSAV(dtRow)
            Dim dsir As snBaseInfoRecord
            dsir = baseInfoReadFromDR(dtRow)

            With sprView
                ' The full record is kept in the Tag so ListSave can rewrite every snbaseinfo
                ' column without querying again.
                .Cells(chartNo, 0).Tag = dsir

                .Cells(chartNo, .Columns("거래처코드").Index).Value = sav.Vender
                ' Runs one vender query per listed row, except for 9999, which SelectVenNM answers
                ' without a query.
                .Cells(chartNo, .Columns("거래처").Index).Value = SelectVenNM(sav.Vender)
                .Cells(chartNo, .Columns("거래처").Index).Tag = sav.Vender

                .Cells(chartNo, .Columns("차트번호").Index).Value = sav.Chart    '차트번호            
                .Cells(chartNo, .Columns("수진자명").Index).Value = sav.Suname    '수진자명      
                .Cells(chartNo, .Columns("생년월일").Index).Value = Format(Val(sav.Birth), "0000/00/00")     '생년월일
                .Cells(chartNo, .Columns("입원일").Index).Value = Format(Val(sav.Ibymd), "0000-00-00")     '입원일
                .Cells(chartNo, .Columns("병실").Index).Value = BscodeStr(sav.Bscode)    '병실                 

                .Cells(chartNo, .Columns("보호자").Index).Value = sav.Guardianname '보호자
                .Cells(chartNo, .Columns("보호자연락처").Index).Value = sav.Guardinatel   '보호자연락처
                .Cells(chartNo, .Columns("부보호자").Index).Value = sav.Guardianname2 '부보호자            
                .Cells(chartNo, .Columns("부보호자연락처").Index).Value = sav.Guardinatel2    '부보호자연락처

                ' With "#,###", a zero amount shows as an empty cell rather than 0, and 1500000
                ' shows as 1,500,000.
                .Cells(chartNo, .Columns("월케어약정금액").Index).Value = Format(sav.CareKumak, "#,###")
                .Cells(chartNo, .Columns("일케어약정금액").Index).Value = Format(sav.Caredaykumak, "#,###")
                .Cells(chartNo, .Columns("월기저귀약정금액").Index).Value = Format(sav.Daiperkumak, "#,###")
                .Cells(chartNo, .Columns("일기저귀약정금액").Index).Value = Format(sav.Daiperdaykumak, "#,###")
                .Cells(chartNo, .Columns("월기타약정금액").Index).Value = Format(sav.Etckumak, "#,###")
                .Cells(chartNo, .Columns("일기타약정금액").Index).Value = Format(sav.Etcdaykumak, "#,###")

                .Cells(chartNo, .Columns("참고사항").Index).Value = sav.Chamgo      '참고사항
                .Cells(chartNo, .Columns("auto").Index).Value = sav.Auto

            End With

            chartNo += 1
            bar.Value = chartNo

        Next
        MergeCell()
        sprView = Nothing
    End Sub
    ''' <summary>
    ''' Returns False, leaving the table untouched, when no target vender is chosen or any ticked
    ''' row already has a calculation for the month. It returns True after all ticked rows are
    ''' rewritten.
    ''' </summary>
    Private Function ListSave() As Boolean

        Dim sType As String = Microsoft.VisualBasic.Left(Trim(cmbVender.Text), 4)
        ' Read once, so every ticked row is moved as of the same day.
        Dim tDate As Date = dtpInfo.Value

        If sType = "" Or sType = "0000" Then
            Msg("변환할 거래처를 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim chartNo As Integer

        ' A single instance is created and passed to UpdateInfo for every row, only to call its
        ' sinfoUpdate.
        Dim Form As New frmCareInformation(PUsrR)

        Dim sprView As FarPoint.Win.Spread.SheetView
        sprView = sprList.Sheets(0)

        bar.Maximum = sprView.RowCount
        ' This pass runs over all ticked rows before anything is written, so one calculated row
        ' blocks the whole save. GaesanCheck gets the 1-based row number for its message.
        For chartNo = 0 To sprView.RowCount - 1
            bar.Text = " 계산 된 환자 체크 중 "
            bar.Value = chartNo + 1

            ' Column 0 holds the tick box that sprList_CellClick toggles, and unticked rows are
            ' skipped in both passes.
            If sprView.Cells(chartNo, 0).Value = False Then Continue For
            Dim Sir As snBaseInfoRecord
            Sir = sprView.Cells(chartNo, 0).Tag
            If GaesanCheck(Sir.itAuto, Sir.Chart, Sir.Ibymd, chartNo + 1) = True Then Return False
        Next

        bar.Text = ""
        For chartNo = 0 To sprView.RowCount - 1
            bar.Value = chartNo + 1
            bar.Text = " 거래처 변환중 "

            If sprView.Cells(chartNo, 0).Value = False Then Continue For

            Dim Sir As snBaseInfoRecord
            Sir = sprView.Cells(chartNo, 0).Tag

            ' Only the vender changes. All other fields are written back from the record loaded by
            ' ListLoad.
            Sir.Vender = sType

            UpdateInfo(Sir, tDate, Form)

        Next
        sprView = Nothing

        bar.Text = ""

        Popup("거래처가 등록되었습니다.", Me, 2000)

        Return True

    End Function
    ''' <summary>
    ''' The order matters: sinfoLastYmdSeek runs after sinfoUpdate, so it sees snbaseinfo as that
    ''' call leaves it.
    ''' </summary>
    Private Sub UpdateInfo(ByVal Sir As snBaseInfoRecord, ByVal tDate As Date, ByVal Form As frmCareInformation)
        '기존기록 삭제 년월 이상
        Form.sinfoUpdate(Sir.itAuto, Sir.Chart, Sir.Ibymd, tDate, True)
        Sir.Ymd = Format(tDate, "yyyyMMdd")
        ' Both are yyyyMMdd strings of equal width, so the string compare orders them as dates. A
        ' chosen day before admission makes the segment start on the admission day.
        If Sir.Ymd < Trim(Sir.Ibymd) Then Sir.Ymd = Sir.Ibymd
        Sir.lastYmd = sinfoLastYmdSeek(Sir.itAuto, Sir.Chart, Sir.Ibymd, tDate)

        Dim strSql As String

        ' REPLACE INTO overwrites any row with the same key instead of failing on a duplicate.
        strSql = " REPLACE INTO snbaseinfo "
        strSql &= " ( sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_lastymd, sinfo_kind, sinfo_calmethod, sinfo_calday, "
        strSql &= " sinfo_snday, sinfo_carekumak, sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, "
        strSql &= " sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, sinfo_guardiantel2, sinfo_dccareper, sinfo_dcdaiperper, "
        strSql &= " sinfo_dcetcper, sinfo_chamgo, sinfo_etc1, sinfo_etc2, "
        strSql &= " sinfo_etc3, sinfo_etc4, sinfo_etc5, sinfo_vender ) "
        strSql &= " VALUES ( "
        strSql &= " " & Sir.itAuto & ", '" & SqlStr(Sir.Chart) & "', '" & SqlStr(Sir.Ibymd) & "', '" & SqlStr(Sir.Ymd) & "', '" & SqlStr(Sir.lastYmd) & "', '" & SqlStr(Sir.Kind) & "', '" & SqlStr(Sir.calMethod) & "', "
        strSql &= " '" & SqlStr(Sir.calDay) & "', '" & SqlStr(Sir.snDay) & "', " & Sir.careKumak & ", " & Sir.careDayKumak & ", " & Sir.daiperKumak & ", "
        strSql &= " " & Sir.daiperDayKumak & ", " & Sir.etcKumak & ", " & Sir.etcDayKumak & ", '" & SqlStr(Sir.guardianName) & "', '" & SqlStr(Sir.guardianTel) & "', '" & SqlStr(Sir.guardianName2) & "', "
        strSql &= " '" & SqlStr(Sir.guardianTel2) & "', " & Sir.dcCarePer & ", " & Sir.dcDaiperPer & ", " & Sir.dcEtcPer & ", '" & SqlStr(Sir.Chamgo) & "', '" & SqlStr(Sir.Etc1) & "', "
        strSql &= " '" & SqlStr(Sir.Etc2) & "', '" & SqlStr(Sir.Etc3) & "', '" & SqlStr(Sir.Etc4) & "', '" & SqlStr(Sir.Etc5) & "', '" & SqlStr(Sir.Vender) & "' ) "

        My_EXECUTE(myCon, strSql, "care")

        ' Every rewritten segment is logged with kind "A".
        SaveSBinfoLog(Sir, "A")

    End Sub
    ''' <summary>
    ''' Returns the day before the earliest later segment of the same admission, e.g. a next segment
    ''' starting on the 1st of a month ends this one on the last day of the previous month. AddDays
    ''' handles the month and year rollover. With no later segment, or a start that is not a valid
    ''' date, it returns the open end 99991231.
    ''' </summary>
    Private Function sinfoLastYmdSeek(ByVal itAuto As Double, ByVal Chart As String, ByVal Ibymd As String, ByVal tDate As Date) As String

        Dim ReturnYmd As String = "99991231"

        Dim strSql As String
        strSql = " SELECT * FROM snbaseinfo "
        strSql &= " WHERE sinfo_itauto = " & itAuto & " "
        strSql &= " AND sinfo_chart = '" & SqlStr(Chart) & "' "
        strSql &= " AND sinfo_ibymd = '" & SqlStr(Ibymd) & "' "
        strSql &= " AND sinfo_ymd > '" & Format(tDate, "yyyyMMdd") & "' "
        strSql &= " ORDER BY sinfo_ymd ASC "

        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, "care")

        If dt.Rows.Count > 0 Then
            Dim Ymd As String
            Ymd = Trim(dt.Rows(0)("sinfo_ymd") & "")
            If IsDate(Format(Val(Ymd), "0000-00-00")) = True Then
                ReturnYmd = Format(CDate(Format(Val(Ymd), "0000-00-00")).AddDays(-1), "yyyyMMdd")
            End If
        End If

        dt = Nothing

        Return ReturnYmd
    End Function
    ''' <summary>
    ''' Returns True, after showing a message naming the row, when snbatch has a row for this
    ''' admission in the month of dtpInfo with snb_initial and snb_dc both other than '1'. A True
    ''' result makes ListSave abort.
    ''' </summary>
    Private Function GaesanCheck(ByVal itAuto As Double, ByVal Chart As String, ByVal Ibymd As String, ByVal Row As Integer) As Boolean
        Dim strSql As String
        strSql = " SELECT 1 FROM snbatch "
        strSql &= " WHERE snb_itauto = " & itAuto
        strSql &= " AND snb_chart = '" & SqlStr(Chart) & "' "
        strSql &= " AND snb_ibymd = '" & SqlStr(Ibymd) & "' "
        strSql &= " AND snb_ym = '" & Format(dtpInfo.Value, "yyyyMM") & "' "
        strSql &= " AND snb_initial <> '1' "
        strSql &= " AND snb_dc <> '1' "

        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, "care")

        If dt.Rows.Count > 0 Then
            Msg(Row & "번째 줄 환자의 해당월에 계산된 내역이 이미 존재합니다.", MessageBoxButtons.OK, 1, "")
            Return True
        End If
        Return False
    End Function
    Private Sub LoadVenCombo()
        cmbVenderSearch.Items.Clear()
        cmbVender.Items.Clear()

        ' Only users whose Part is 9 get the all-venders entry and see every active vender. Other
        ' users see only the vender equal to their Bu. 9999 is always offered for searching but
        ' never as a save target.
        If PUsrR.Part = "9" Then cmbVenderSearch.Items.Add("0000 | 전체")
        cmbVenderSearch.Items.Add("9999 | 미등록")

        Dim strSql As String

        Dim seekText As String = ""

        ' A vender counts as active while vender_endymd is today or later and vender_dc is '0'.
        strSql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If PUsrR.Part <> "9" Then
            strSql &= " AND vender_auto ='" & SqlStr(PUsrR.Bu) & "' "
        End If

        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, "care")

        ' With no active vender, cmbVender stays empty, so ListSave rejects the save because the
        ' empty text gives an empty code.
        If dt.Rows.Count = 0 Then
            cmbVenderSearch.SelectedIndex = 0
            Exit Sub
        End If

        For Each dtRow As DataRow In dt.Rows

            cmbVender.Items.Add(Trim(dtRow("vender_auto") & "") & " | " & Trim(dtRow("vender_nm") & ""))
            cmbVenderSearch.Items.Add(Trim(dtRow("vender_auto") & "") & " | " & Trim(dtRow("vender_nm") & ""))

            If Trim(dtRow("vender_auto") & "") = PUsrR.Bu Then seekText = Trim(dtRow("vender_auto") & "") & " | " & Trim(dtRow("vender_nm") & "")

        Next
        ' The user's own vender is preselected in both combos. Otherwise index 0 is chosen, which
        ' is the all-venders entry for Part 9 users and 미등록 for others in the search combo.
        If seekText <> "" Then
            cmbVender.SelectedItem = seekText
            cmbVenderSearch.SelectedItem = seekText
        Else
            cmbVenderSearch.SelectedIndex = 0
            cmbVender.SelectedIndex = 0
        End If

        dt = Nothing

    End Sub
    ''' <summary>
    ''' Returns 미등록 for 9999 and an empty string for a code not found in vender.
    ''' </summary>
    Private Function SelectVenNM(ByVal Code As String) As String

        If Code = "9999" Then
            Return "미등록"
        End If

        Dim strSql As String

        strSql = " SELECT vender_nm FROM vender WHERE vender_auto = '" & SqlStr(Code) & "' "
        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, "care")
        If dt.Rows.Count = 0 Then
            Return ""
        Else
            SelectVenNM = Trim(dt.Rows(0)("vender_nm") & "")
            dt = Nothing
        End If
    End Function
    Private Function FormReadSAV(ByVal dr As DataRow) As SinfoAddVender
        Dim SAV As New SinfoAddVender

        SAV.Vender = Trim(dr("sinfo_vender") & "")
        SAV.Chart = Trim(dr("sinfo_chart") & "")
        SAV.Suname = Trim(dr("it_suname") & "")
        SAV.Birth = Trim(dr("it_birthday") & "")
        SAV.Ibymd = Trim(dr("it_ibymd") & "")
        SAV.Bscode = Trim(dr("it_bscode") & "")
        SAV.Guardianname = Trim(dr("sinfo_guardianname") & "")
        SAV.Guardinatel = Trim(dr("sinfo_guardiantel") & "")
        SAV.Guardianname2 = Trim(dr("sinfo_guardianname2") & "")
        SAV.Guardinatel2 = Trim(dr("sinfo_guardiantel2") & "")
        ' Numeric columns go through Trim and are converted implicitly to Double.
        SAV.CareKumak = Trim(dr("sinfo_carekumak"))
        SAV.Caredaykumak = Trim(dr("sinfo_caredaykumak"))
        SAV.Daiperkumak = Trim(dr("sinfo_daiperkumak"))
        SAV.Daiperdaykumak = Trim(dr("sinfo_daiperdaykumak"))
        SAV.Etckumak = Trim(dr("sinfo_etckumak"))
        SAV.Etcdaykumak = Trim(dr("sinfo_etcdaykumak"))
        SAV.Chamgo = Trim(dr("sinfo_chamgo") & "")
        SAV.Auto = Trim(dr("sinfo_itauto") & "")

        Return SAV
    End Function
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If FormLoadChk = False Then Return

        If e.Button = Windows.Forms.MouseButtons.Left Then
            If e.ColumnHeader = True Then
                ' Cancelling stops the grid's own header handling, so header clicks either toggle
                ' all tick boxes in column "c" or sort through SpreadSort.
                e.Cancel = True
                If e.Column = sprList.Sheets(0).Columns("c").Index Then
                    CheckAll_SpreadHeader(sender, e)
                Else
                    SpreadSort(sender, e)
                End If
                Exit Sub
            End If
            With sprList.Sheets(0)
                If .RowCount = 0 Then Exit Sub

                If e.Column = 0 Then
                    ' Clicking column 0 flips the tick box in code, so one click always toggles
                    ' it.
                    .Cells(e.Row, 0).Value = IIf(.Cells(e.Row, 0).Value = True, False, True)
                End If
            End With
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            With sprList.ActiveSheet
                If e.ColumnHeader = True Then
                    ' A right click on a header sorts that column ascending and opens the search
                    ' box for it. A right click on a cell makes it active and shows the context
                    ' menu, whose 환자내역 item reads the active row.
                    .SortRows(e.Column, True, False)
                    modCommon.SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                Else
                    SetActiveCell_RClick(sender, e)
                    ctms.Show(Cursor.Position)
                End If
            End With
        End If
    End Sub
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        MergeCell()
    End Sub
    Private Sub MergeCell()
        Dim sprView As FarPoint.Win.Spread.SheetView
        sprView = sprList.Sheets(0)

        ' Checked shows every row's vender separately. Unchecked merges equal adjacent vender
        ' cells, which the vender-first sort in ListLoad groups.
        If chkAll.Checked = True Then
            sprView.SetColumnMerge(sprView.Columns("거래처코드").Index, FarPoint.Win.Spread.Model.MergePolicy.None)
            sprView.SetColumnMerge(sprView.Columns("거래처").Index, FarPoint.Win.Spread.Model.MergePolicy.None)
        Else
            sprView.SetColumnMerge(sprView.Columns("거래처코드").Index, FarPoint.Win.Spread.Model.MergePolicy.Always)
            sprView.SetColumnMerge(sprView.Columns("거래처").Index, FarPoint.Win.Spread.Model.MergePolicy.Always)
        End If
        sprView = Nothing
    End Sub
    Private Sub 환자내역_Click(sender As Object, e As EventArgs) Handles 환자내역.Click
        If FormLoadChk = False Then Return

        Dim sprView As FarPoint.Win.Spread.SheetView

        sprView = sprList.Sheets(0)

        Dim Chart As String
        ' Uses the chart number of the active row, which a right click sets through
        ' SetActiveCell_RClick.
        Chart = sprView.Cells(sprView.ActiveRowIndex, sprView.Columns("차트번호").Index).Value

        sprView = Nothing

        Dim strSql As String

        strSql = " SELECT  * FROM wj WHERE wj_chart = '" & SqlStr(Chart) & "' "
        Dim dt As DataTable
        dt = My_SELECT(myCon, strSql, WSREC.DBDir)

        Dim suname As String
        Dim sex As String
        Dim age As String

        If dt.Rows.Count = 0 Then Exit Sub

        suname = Trim(dt.Rows(0)("wj_suname"))
        sex = Trim(dt.Rows(0)("wj_sex"))
        ' Age is the numeric value of the first three characters of AgeCalculate's result for
        ' today and the patient's birthday.
        age = Val(Microsoft.VisualBasic.Left(modCommon.AgeCalculate(Format(Today, "yyyyMMdd"), Trim(dt.Rows(0)("wj_birthday"))), 3))

        dt = Nothing

        ' A new frmCareChart is created and filled only when FormActing("frmCareChart", True) does
        ' not return True.
        If FormActing("frmCareChart", True) <> True Then
            Dim Form As New frmCareChart
            Form.pUsrR = PUsrR
            Form.firstSetting(Chart, suname, sex, age)
            Form.Show()
        End If
    End Sub
    Private Sub EnableBool(ByVal Bool As Boolean)
        btnSearch.Enabled = Bool
        btnSave.Enabled = Bool
        btnExcel.Enabled = Bool
        btnExit.Enabled = Bool

        ' The Integer is converted to Boolean, so the progress bar is hidden while the buttons are
        ' enabled and shown while they are disabled.
        bar.Visible = If(Bool, 0, 1)

    End Sub

    ''' <summary>
    ''' The list is rebuilt every time either combo gets focus. A selection that is still in the
    ''' rebuilt list is kept.
    ''' </summary>
    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter, cmbVenderSearch.Enter
        ' Selections are read before LoadVenCombo because it clears both item lists. Items are
        ' strings, so Contains matches the rebuilt entries by value.
        Dim venSel As Object = cmbVender.SelectedItem
        Dim searchSel As Object = cmbVenderSearch.SelectedItem
        LoadVenCombo()
        If venSel IsNot Nothing AndAlso cmbVender.Items.Contains(venSel) Then cmbVender.SelectedItem = venSel
        If searchSel IsNot Nothing AndAlso cmbVenderSearch.Items.Contains(searchSel) Then cmbVenderSearch.SelectedItem = searchSel
    End Sub
    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If FormLoadChk = False Then Return
        If e.ColumnHeader = True Then
            ' Double clicks on headers are cancelled so they do not trigger the grid's own header
            ' action on top of the single-click handling.
            e.Cancel = True
        End If
    End Sub
End Class
