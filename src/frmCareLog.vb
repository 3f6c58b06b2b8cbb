' Lets a user browse stored audit logs for one member, using a member grid and four tabs for login
' records, patient base information changes, payment changes and bank deposit changes. When search
' is pressed, the user id is read from the active member row and the range from the two date
' pickers. ListLoad then queries the log table for the current tab and fills that tab's grid while
' advancing the shared progress bar. The export button passes the current tab's grid to SaveExcel,
' named after the header label. The constructor empties the grids, and Load fills the member list
' before setting FormLoadChk, which btn_Click checks before acting.
Imports DevComponents
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModCommon
Imports cspModComSpread
Imports MySql.Data.MySqlClient

Public Class frmCareLog

#Region " Windows Form 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' The constructor starts both date pickers at the current day, so a first search covers only
    ''' today. It also empties every grid so no rows show before data is loaded.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        '이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        dtpSYmd.Value = Now
        dtpEYmd.Value = Now

        tabList.SelectedTabIndex = 0

        SpreadSetCursor(Me)
        'List 초기화
        sprList.Sheets(0).RowCount = 0
        sprLogin.Sheets(0).RowCount = 0

        sprInformation.Sheets(0).RowCount = 0
        sprSunap.Sheets(0).RowCount = 0
        sprTong.Sheets(0).RowCount = 0
    End Sub

    ''' <summary>
    ''' Load sets the header label for the first tab and fills the member list, and only then opens
    ''' the FormLoadChk gate; btn_Click ignores clicks that arrive before that point.
    ''' </summary>
    Private Sub frmCareLog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tabList_SelectedTabChanged(Nothing, Nothing)
        ListMember()

        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Gate flag read by btn_Click; it stays False until frmCareLog_Load has finished filling the
    ''' member list.
    ''' </summary>
    Private FormLoadChk As Boolean = False

    Private Sub frmCareLog_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dispose()
    End Sub

    Private Sub frmCareLog_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        lbSub.Focus()
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves all three buttons, telling them apart by comparing the sender's Name,
    ''' read through a late-bound call, with each button's Name.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExcel.Click,
                                                                  btnExit.Click,
                                                                  btnSearch.Click
        If FormLoadChk = False Then
            Exit Sub
        End If


        ' The selected tab index decides both which grid is exported and which log is queried, so
        ' tab order must match the Case numbers here, in tabList_SelectedTabChanged and in
        ' ListLoad.
        Dim iTIndex As Integer = tabList.SelectedTabIndex

        Select Case sender.name
            Case btnExit.Name
                Close()
            Case btnExcel.Name
                Dim Spd As FpSpread = Nothing
                Select Case iTIndex
                    Case 0
                        Spd = sprLogin
                    Case 1
                        Spd = sprInformation
                    Case 2
                        Spd = sprSunap
                    Case 3
                        Spd = sprTong
                End Select
                ' The header label text set by tabList_SelectedTabChanged is passed as the first
                ' argument, so the export is named after the log being shown.
                SaveExcel(lbSub.Text, Spd, True)
            Case btnSearch.Name
                ' The bar is reset and shown before the query. Each list routine sets its Maximum
                ' to the row count and advances it once per row, and the bar is hidden again once
                ' loading returns.
                Bar.Value = 0
                Bar.Visible = True
                '조회
                ListLoad(iTIndex)
                Bar.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Also called directly from Load with Nothing arguments, which works because neither parameter
    ''' is used.
    ''' </summary>
    Private Sub tabList_SelectedTabChanged(sender As Object, e As DotNetBar.TabStripTabChangedEventArgs) Handles tabList.SelectedTabChanged
        Select Case tabList.SelectedTabIndex
            Case 0
                lbSub.Text = "로그인 기록 조회"
            Case 1
                lbSub.Text = "환자기본정보 기록 조회"
            Case 2
                lbSub.Text = "수납정보 기록 조회"
            Case 3
                lbSub.Text = "통장입금정보 기록 조회"

            ' Any index outside 0 to 3 blanks the header.
            Case Else
                lbSub.Text = ""

        End Select
    End Sub

    ''' <summary>
    ''' Dispatches a search to the routine for the given tab index; any other index does nothing.
    ''' </summary>
    Private Sub ListLoad(Index As Integer)
        Select Case Index
            Case 0
                ListLoginLog()
            Case 1
                LIstInformation()
            Case 2
                LIstCareSunap()
            Case 3
                LIstTongjangCare()
        End Select
    End Sub

    ''' <summary>
    ''' Fills the member grid once at load. Each row keeps its DataRow in the Tag of column 0 and
    ''' shows the id, name, client name and rank.
    ''' </summary>
    Private Sub ListMember()
        Dim SQL As String

        SQL = " SELECT * FROM member "

        Dim dt As DataTable
        dt = My_SELECT(myCon, SQL, "care")

        ' With no members the grid keeps the zero rows set in the constructor.
        If dt.Rows.Count = 0 Then Exit Sub

        Dim t As SheetView = sprList.Sheets(0)

        t.RowCount = dt.Rows.Count
        Dim iX As Integer = 0
        For Each dr As DataRow In dt.Rows

            t.Cells(iX, 0).Tag = dr

            ' Columns are found by their header label, so renaming a column in the designer breaks
            ' these lookups at run time.
            t.Cells(iX, t.Columns("사용자").Index).Value = Trim(dr("user_id") & "")
            t.Cells(iX, t.Columns("사용자이름").Index).Value = Trim(dr("user_name") & "")
            ' SelectVenNM runs one extra query for each member row.
            t.Cells(iX, t.Columns("거래처").Index).Value = SelectVenNM(Trim(dr("user_bu") & ""))
            t.Cells(iX, t.Columns("직급").Index).Value = memberLevel(Trim(dr("user_part") & ""))
            iX = iX + 1
        Next
        t = Nothing
    End Sub

    ''' <summary>
    ''' Only the code "0" maps to the administrator label; every other value, including an empty
    ''' string, maps to the ordinary-user label.
    ''' </summary>
    Private Function memberLevel(Level As String) As String
        Select Case Level
            Case "0"
                memberLevel = "관리자"
            Case Else
                memberLevel = "일반사용자"

        End Select
    End Function

    ''' <summary>
    ''' Looks up a client name by its code. The code "9999" returns the unregistered label without
    ''' querying the database, and a code with no matching row returns an empty string.
    ''' </summary>
    Private Function SelectVenNM(Code As String) As String
        If Code = "9999" Then : Return "미등록" : End If

        Dim SQL As String

        ' The code is escaped before it is placed inside the quoted literal.
        SQL = " SELECT vender_nm FROM vender WHERE vender_auto = '" & MySqlHelper.EscapeString(Code) & "' "

        Dim dt As DataTable
        dt = My_SELECT(myCon, SQL, "care")

        If dt.Rows.Count = 0 Then
            Return ""
        Else
            SelectVenNM = Trim(dt.Rows(0)("vender_nm") & "")
            dt = Nothing
        End If
    End Function

    ''' <summary>
    ''' Shows login records of the user on the active member row between the two picker dates,
    ''' newest first.
    ''' </summary>
    Private Sub ListLoginLog()

        ' Hyphens are removed from the picker text and a time is appended, so "yyyy-MM-dd" becomes
        ' "yyyyMMdd000000" for the start and "yyyyMMdd235959" for the end. Compared as 14-digit
        ' text, the range then covers both whole days.
        Dim S_Ymd As String = Replace(dtpSYmd.Text, "-", "") & "000000"
        Dim E_Ymd As String = Replace(dtpEYmd.Text, "-", "") & "235959"


        Dim SS As SheetView = sprList.Sheets(0)

        ' The user id is read from the active row of the member grid, so the search follows
        ' whichever member is selected; all four list routines use this same lookup.
        Dim sUser As String = Trim(SS.Cells(SS.ActiveRowIndex, SS.Columns("사용자").Index).Value)

        SS = Nothing
        Dim SQL As String

        SQL = " SELECT * FROM loginlog "
        SQL += " WHERE ll_user = '" & MySqlHelper.EscapeString(sUser) & "' "
        ' BETWEEN is inclusive, so entries stamped exactly at the first or last second of the
        ' range are returned.
        SQL += " AND ll_date BETWEEN '" & MySqlHelper.EscapeString(S_Ymd) & "' AND '" & MySqlHelper.EscapeString(E_Ymd) & "' "
        SQL += " ORDER BY ll_date DESC "


        Dim dt As DataTable
        dt = My_SELECT(myCon, SQL, "care")


        Dim SheetView As SheetView = sprLogin.Sheets(0)
        ' An empty result sets the row count to zero, clearing rows from an earlier search, and
        ' returns before the progress bar is touched.
        If dt.Rows.Count = 0 Then
            SheetView.RowCount = dt.Rows.Count
            Exit Sub
        End If

        SheetView.RowCount = dt.Rows.Count

        Bar.Maximum = SheetView.RowCount

        Dim IntLine As Integer = 0

        For Each DR As DataRow In dt.Rows
            ' The full DataRow is kept in the Tag of the first cell, as in the other grids.
            SheetView.Cells(IntLine, 0).Tag = DR

            ' Val turns the stored 14-digit stamp into a number, and the digit placeholders
            ' regroup it as date and time; a shorter value is padded with leading zeros.
            SheetView.Cells(IntLine, SheetView.Columns("로그인일시").Index).Value = Format(Val(Trim(DR("ll_date") & "")), "0000-00-00 00:00:00")

            SheetView.Cells(IntLine, SheetView.Columns("사용자").Index).Value = Trim(DR("ll_user") & "")
            SheetView.Cells(IntLine, SheetView.Columns("사용자명").Index).Value = Trim(DR("ll_username") & "")
            SheetView.Cells(IntLine, SheetView.Columns("컴퓨터이름").Index).Value = Trim(DR("ll_computer") & "")
            SheetView.Cells(IntLine, SheetView.Columns("컴퓨터IP").Index).Value = Trim(DR("ll_computerip") & "")

            IntLine += 1

            ' The value is set after the increment, so on the last row it equals Maximum.
            Bar.Value = IntLine
        Next

        SheetView = Nothing
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Shows patient base information changes made by the selected user in the date range. Each log
    ''' entry gets one row with its action type and the saved field values.
    ''' </summary>
    Private Sub LIstInformation()
        Dim S_Ymd As String = Replace(dtpSYmd.Text, "-", "") & "000000"
        Dim E_Ymd As String = Replace(dtpEYmd.Text, "-", "") & "235959"


        Dim SS As SheetView = sprList.Sheets(0)

        Dim sUser As String = Trim(SS.Cells(SS.ActiveRowIndex, SS.Columns("사용자").Index).Value)

        SS = Nothing

        Dim SQL As String

        SQL = " SELECT * FROM snbaseinfolog "
        SQL += " WHERE sbil_user = '" & MySqlHelper.EscapeString(sUser) & "' "
        SQL += " AND sbil_date BETWEEN '" & MySqlHelper.EscapeString(S_Ymd) & "' AND '" & MySqlHelper.EscapeString(E_Ymd) & "' "
        SQL += " ORDER BY sbil_date DESC "


        Dim dt As DataTable
        dt = My_SELECT(myCon, SQL, "care")


        Dim SheetView As SheetView = sprInformation.Sheets(0)
        If dt.Rows.Count = 0 Then
            SheetView.RowCount = dt.Rows.Count
            Exit Sub
        End If

        SheetView.RowCount = dt.Rows.Count

        Bar.Maximum = SheetView.RowCount

        Dim IntLine As Integer = 0

        For Each DR As DataRow In dt.Rows
            SheetView.Cells(IntLine, 0).Tag = DR

            SheetView.Cells(IntLine, SheetView.Columns("로그저장일시").Index).Value = Format(Val(Trim(DR("sbil_date") & "")), "0000-00-00 00:00:00")

            SheetView.Cells(IntLine, SheetView.Columns("사용자").Index).Value = Trim(DR("sbil_user") & "")
            SheetView.Cells(IntLine, SheetView.Columns("컴퓨터").Index).Value = Trim(DR("sbil_com") & "")
            ' LoadType turns the action code into a label.
            SheetView.Cells(IntLine, SheetView.Columns("ddl").Index).Value = LoadType(Trim(DR("sbil_type") & ""))
            SheetView.Cells(IntLine, SheetView.Columns("auto").Index).Value = Trim(DR("sinfo_itauto") & "")
            SheetView.Cells(IntLine, SheetView.Columns("차트").Index).Value = Trim(DR("sinfo_chart") & "")
            SheetView.Cells(IntLine, SheetView.Columns("입원일").Index).Value = Format(Val(Trim(DR("sinfo_ibymd") & "")), "0000-00-00")
            SheetView.Cells(IntLine, SheetView.Columns("시작일").Index).Value = Format(Val(Trim(DR("sinfo_ymd") & "")), "0000-00-00")
            SheetView.Cells(IntLine, SheetView.Columns("종료일").Index).Value = Format(Val(Trim(DR("sinfo_lastymd") & "")), "0000-00-00")
            SheetView.Cells(IntLine, SheetView.Columns("거래처").Index).Value = SelectVenNM(Trim(DR("sinfo_vender") & ""))

            ' The "#,###" pattern adds thousands separators, so 1500000 shows as "1,500,000". A
            ' zero amount shows as an empty cell because the pattern has no required digit.
            SheetView.Cells(IntLine, SheetView.Columns("간병비(월)").Index).Value = Format(DR("sinfo_carekumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("간병비(일)").Index).Value = Format(DR("sinfo_caredaykumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("간병비(할인)").Index).Value = Format(DR("sinfo_dccareper"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("위생소모품(월)").Index).Value = Format(DR("sinfo_daiperkumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("위생소모품(일)").Index).Value = Format(DR("sinfo_daiperdaykumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("위생소모품(할인)").Index).Value = Format(DR("sinfo_dcdaiperper"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("기타(월)").Index).Value = Format(DR("sinfo_etckumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("기타(일)").Index).Value = Format(DR("sinfo_etcdaykumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("기타(할인)").Index).Value = Format(DR("sinfo_dcetcper"), "#,###")


            SheetView.Cells(IntLine, SheetView.Columns("보호자").Index).Value = Trim(DR("sinfo_guardianname") & "")
            SheetView.Cells(IntLine, SheetView.Columns("보호자연락처").Index).Value = Trim(DR("sinfo_guardiantel") & "")
            SheetView.Cells(IntLine, SheetView.Columns("보호자2").Index).Value = Trim(DR("sinfo_guardianname2") & "")
            SheetView.Cells(IntLine, SheetView.Columns("보호자연락처2").Index).Value = Trim(DR("sinfo_guardiantel2") & "")
            SheetView.Cells(IntLine, SheetView.Columns("참고").Index).Value = Trim(DR("sinfo_chamgo") & "")


            IntLine += 1

            Bar.Value = IntLine
        Next

        SheetView = Nothing
    End Sub

    ''' <summary>
    ''' Maps a log action code to a label: "A" is add, "D" is delete, and anything else, including
    ''' an empty code, is shown as modify.
    ''' </summary>
    Private Function LoadType(Type As String) As String
        Select Case Type
            Case "A"
                Return "등록"
            Case "D"
                Return "삭제"
            Case Else
                Return "수정"
        End Select
    End Function

    ''' <summary>
    ''' Shows payment log rows for the selected user in the date range, with the cash amount, the
    ''' card amount and their total.
    ''' </summary>
    Private Sub LIstCareSunap()
        Dim S_Ymd As String = Replace(dtpSYmd.Text, "-", "") & "000000"
        Dim E_Ymd As String = Replace(dtpEYmd.Text, "-", "") & "235959"


        Dim SS As SheetView = sprList.Sheets(0)

        Dim sUser As String = Trim(SS.Cells(SS.ActiveRowIndex, SS.Columns("사용자").Index).Value)

        SS = Nothing

        Dim SQL As String

        SQL = " SELECT * FROM caresunaplog "
        SQL += " WHERE cl_user = '" & MySqlHelper.EscapeString(sUser) & "' "
        SQL += " AND cl_date BETWEEN '" & MySqlHelper.EscapeString(S_Ymd) & "' AND '" & MySqlHelper.EscapeString(E_Ymd) & "' "
        SQL += " ORDER BY cl_date DESC "


        Dim dt As DataTable
        dt = My_SELECT(myCon, SQL, "care")


        Dim SheetView As SheetView = sprSunap.Sheets(0)
        If dt.Rows.Count = 0 Then
            SheetView.RowCount = dt.Rows.Count
            Exit Sub
        End If

        SheetView.RowCount = dt.Rows.Count

        Bar.Maximum = SheetView.RowCount

        Dim IntLine As Integer = 0

        For Each DR As DataRow In dt.Rows
            SheetView.Cells(IntLine, 0).Tag = DR

            SheetView.Cells(IntLine, SheetView.Columns("로그저장일시").Index).Value = Format(Val(Trim(DR("cl_date") & "")), "0000-00-00 00:00:00")

            SheetView.Cells(IntLine, SheetView.Columns("사용자").Index).Value = Trim(DR("cl_user") & "")
            SheetView.Cells(IntLine, SheetView.Columns("컴퓨터").Index).Value = Trim(DR("cl_com") & "")
            SheetView.Cells(IntLine, SheetView.Columns("ddl").Index).Value = LoadType(Trim(DR("cl_type") & ""))
            SheetView.Cells(IntLine, SheetView.Columns("auto").Index).Value = Trim(DR("cs_auto") & "")
            SheetView.Cells(IntLine, SheetView.Columns("수납일자").Index).Value = Format(Val(Trim(DR("cs_ymd") & "")), "0000-00-00")
            SheetView.Cells(IntLine, SheetView.Columns("일련번호").Index).Value = Trim(DR("cs_num") & "")
            ' A time stored as hour and minute digits is padded to four places and split with a
            ' colon, so 930 becomes "09:30".
            SheetView.Cells(IntLine, SheetView.Columns("시간").Index).Value = Format(Val(Trim(DR("cs_time") & "")), "00:00")
            SheetView.Cells(IntLine, SheetView.Columns("거래처").Index).Value = SelectVenNM(Trim(DR("cs_vender") & ""))

            SheetView.Cells(IntLine, SheetView.Columns("차트").Index).Value = Trim(DR("cs_chart") & "")
            SheetView.Cells(IntLine, SheetView.Columns("수진자명").Index).Value = Trim(DR("cs_suname") & "")

            SheetView.Cells(IntLine, SheetView.Columns("현금").Index).Value = Format(DR("cs_inkumak"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("카드").Index).Value = Format(DR("cs_inkumakcard"), "#,###")

            ' The two raw column values are added before formatting, so for numeric values of
            ' 30000 cash and 20000 card the total shows "50,000".
            SheetView.Cells(IntLine, SheetView.Columns("합계").Index).Value = Format(DR("cs_inkumak") + DR("cs_inkumakcard"), "#,###")
            SheetView.Cells(IntLine, SheetView.Columns("비고").Index).Value = Trim(DR("cs_memo") & "")

            IntLine += 1

            Bar.Value = IntLine
        Next

        SheetView = Nothing
    End Sub

    ''' <summary>
    ''' Shows bank deposit log rows for the selected user in the date range, including depositor,
    ''' bank and account details.
    ''' </summary>
    Private Sub LIstTongjangCare()
        Dim S_Ymd As String = Replace(dtpSYmd.Text, "-", "") & "000000"
        Dim E_Ymd As String = Replace(dtpEYmd.Text, "-", "") & "235959"


        Dim SS As SheetView = sprList.Sheets(0)

        Dim sUser As String = Trim(SS.Cells(SS.ActiveRowIndex, SS.Columns("사용자").Index).Value)

        SS = Nothing

        Dim SQL As String

        SQL = " SELECT * FROM tongjangcarelog "
        SQL += " WHERE tl_user = '" & MySqlHelper.EscapeString(sUser) & "' "
        SQL += " AND tl_date BETWEEN '" & MySqlHelper.EscapeString(S_Ymd) & "' AND '" & MySqlHelper.EscapeString(E_Ymd) & "' "
        SQL += " ORDER BY tl_date DESC "


        Dim dt As DataTable
        dt = My_SELECT(myCon, SQL, "care")


        Dim SheetView As SheetView = sprTong.Sheets(0)
        If dt.Rows.Count = 0 Then
            SheetView.RowCount = dt.Rows.Count
            Exit Sub
        End If

        SheetView.RowCount = dt.Rows.Count

        Bar.Maximum = SheetView.RowCount

        Dim IntLine As Integer = 0

        For Each DR As DataRow In dt.Rows
            SheetView.Cells(IntLine, 0).Tag = DR

            SheetView.Cells(IntLine, SheetView.Columns("로그저장일시").Index).Value = Format(Val(Trim(DR("tl_date") & "")), "0000-00-00 00:00:00")

            SheetView.Cells(IntLine, SheetView.Columns("사용자").Index).Value = Trim(DR("tl_user") & "")
            SheetView.Cells(IntLine, SheetView.Columns("컴퓨터").Index).Value = Trim(DR("tl_com") & "")
            SheetView.Cells(IntLine, SheetView.Columns("ddl").Index).Value = LoadType(Trim(DR("tl_type") & ""))
            SheetView.Cells(IntLine, SheetView.Columns("auto").Index).Value = Trim(DR("tl_auto") & "")
            ' TongGubun labels the record kind from its code.
            SheetView.Cells(IntLine, SheetView.Columns("구분").Index).Value = TongGubun(Trim(DR("tj_gubun") & ""))
            SheetView.Cells(IntLine, SheetView.Columns("통장입금일").Index).Value = Format(Val(Trim(DR("tj_ymd") & "")), "0000-00-00")
            SheetView.Cells(IntLine, SheetView.Columns("수납처리일").Index).Value = Format(Val(Trim(DR("tj_snymd") & "")), "0000-00-00")
            SheetView.Cells(IntLine, SheetView.Columns("차트").Index).Value = Trim(DR("tj_chart") & "")
            SheetView.Cells(IntLine, SheetView.Columns("수진자명").Index).Value = Trim(DR("tj_suname") & "")
            SheetView.Cells(IntLine, SheetView.Columns("입금자명").Index).Value = Trim(DR("tj_inname") & "")
            SheetView.Cells(IntLine, SheetView.Columns("은행").Index).Value = Trim(DR("tj_bank") & "")
            SheetView.Cells(IntLine, SheetView.Columns("계좌").Index).Value = Trim(DR("tj_account") & "")
            SheetView.Cells(IntLine, SheetView.Columns("예금주").Index).Value = Trim(DR("tj_accname") & "")

            SheetView.Cells(IntLine, SheetView.Columns("영수번호").Index).Value = Trim(DR("tj_num") & "")

            IntLine += 1

            Bar.Value = IntLine
        Next

        SheetView = Nothing
    End Sub


    ''' <summary>
    ''' Only "0" maps to the prepayment label; every other code, including an empty one, maps to the
    ''' receipt label.
    ''' </summary>
    Private Function TongGubun(Gubun As String) As String
        Select Case Gubun
            Case "0"
                Return "선납금"
            Case Else
                Return "수납"
        End Select
    End Function

End Class
