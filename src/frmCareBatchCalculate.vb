Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports galriVan.modCareList
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread


''' <summary>
''' Builds a grid of monthly care-billing periods for inpatients and saves the checked ones as
''' calculated batch records. ListLoad fills the grid in one of two ways: initialList shows stored
''' opening-balance rows with amounts still unpaid, and ibwonList walks month by month through
''' admissions and contract info. In ibwonList, each admission gets a period from
''' baseInfoReadFromIt. newRecordInsert then shows the batch rows already saved for that period or,
''' failing that, a new record priced by snbDataMake. Every grid row keeps its snbRecord in the Tag
''' of column 0, and batchCalculate, the context-menu actions and the calculation routines all read
''' that Tag. The form-level flags FormLoadChk and CalculateCancel gate event handling and stop a
''' running batch.
''' </summary>
Public Class frmCareBatchCalculate

    ''' <summary>
    ''' Stays False until the Load event, so handlers that check it ignore clicks and CheckedChanged
    ''' events raised while the designer and the constructor set up controls.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    Dim nChecked As Boolean
    ''' <summary>
    ''' Set by the cancel button and read by batchCalculate before each row; btnCalculate resets it
    ''' to False before every new batch.
    ''' </summary>
    Dim CalculateCancel As Boolean = False

    Friend CurrentUser As cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Order matters here: the controls exist only after InitializeComponent, and the vendor combo
    ''' must be filled before any list query reads its first four characters.
    ''' </summary>
    Public Sub New(ByVal UsrR As cspVarSetup.clsVarSetup.userRecord)

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        CurrentUser = UsrR

        SpreadSetCursor(Me)

        txtChartEvent_Set(txtChart)

        sprList.Sheets(0).RowCount = 0
        DatePicker.Value = DateTime.Now
        LoadVenCombo()
    End Sub

    Private Sub frmCareBatchCalculate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    Private Sub frmCareBatchCalculate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub frmCareBatchCalculate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    ''' <summary>
    ''' Dispatches on the sender's Name through late binding, so this handler only works for the
    ''' four buttons it lists. Nothing runs before Load has set FormLoadChk.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnCanCel.Click, btnCalculate.Click, btnSearch.Click
        If FormLoadChk = False Then Exit Sub
        Select Case sender.name
            Case btnExit.Name : Me.Close()
            Case btnCanCel.Name : CalculateCancel = True
            ' A batch needs save permission. The grid is reloaded afterwards so that saved rows
            ' show their new Auto value, colour and check state.
            Case btnCalculate.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                End If
                CalculateCancel = False
                batchCalculate()
                ListLoad()

            Case btnSearch.Name : ListLoad()
        End Select
    End Sub

    ''' <summary>
    ''' Right-click on a header sorts that column ascending and opens a search box keyed by the
    ''' column's Tag. Right-click on a cell shows the context menu. Left-click on a header either
    ''' toggles all check boxes (column "c") or sorts. Left-click on a cell in column 0 toggles its
    ''' check box.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader = True Then
                With sprList.Sheets(0)
                    Dim nColTag As String
                    .SortRows(e.Column, True, False)
                    nColTag = Trim(.Columns(e.Column).Tag)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, nColTag)
                End With
                Exit Sub
            Else
                SetActiveCell_RClick(sprList, e)
                ' With a block selection the edit item is hidden, since it can act on only one
                ' record. A single row offers it only when that row is already saved (Auto > 0)
                ' and is not an opening-balance row (Initial "1").
                If IsBlocked_Spread(sprList, 0) Then
                    계산내역수정.Visible = False
                Else
                    With sprList.Sheets(0)
                        ' With an empty grid, or a row whose Tag holds no record, the sub exits
                        ' before ContextMenu.Show, so no menu appears at all.
                        If .RowCount = 0 Then Exit Sub
                        If Not TypeOf .Cells(e.Row, 0).Tag Is snbRecord Then Exit Sub
                        Dim snbR As snbRecord = CType(.Cells(e.Row, 0).Tag, snbRecord)
                        If snbR.Auto > 0 And Not snbR.Initial = "1" Then
                            계산내역수정.Visible = True
                        Else
                            계산내역수정.Visible = False
                        End If
                    End With
                End If
                ContextMenu.Show(Cursor.Position)
            End If
        ElseIf e.Button = MouseButtons.Left Then
            If e.ColumnHeader = True Then
                If e.Column = sprList.Sheets(0).Columns("c").Index Then
                    CheckAll_SpreadHeader(sender, e)
                Else
                    SpreadSort(sender, e)
                End If
            Else
                With sprList.Sheets(0)
                    If .RowCount = 0 Then Exit Sub
                    If e.Column = 0 Then
                        ' Flips the check box by hand. The cell value is compared to True, so an
                        ' empty cell reads as unchecked and becomes checked.
                        .Cells(e.Row, 0).Value = IIf(.Cells(e.Row, 0).Value = True, False, True)
                    End If
                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' The chart filter is the first space-separated word of txtChart. For example, "00123 name"
    ''' filters on "00123", and an empty box means no chart filter.
    ''' </summary>
    Private Sub ListLoad()
        Dim PreChart As String
        PreChart = Trim(Split(Trim(txtChart.Text), " ")(0))
        EnabledControls(False)
        If chkInitial.Checked Then
            initialList(PreChart)
        Else
            ibwonList(PreChart)
        End If
        ' snbSpreadAdd grows the sheet 100 rows at a time, so this trims the row count back to the
        ' last row that holds data.
        With sprList.Sheets(0)
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With
        EnabledControls(True)

        nChecked = False
    End Sub
    ''' <summary>
    ''' One switch for the whole form. While it is False, the inputs and buttons are locked and the
    ''' progress bar is shown; it is reset to 0 either way.
    ''' </summary>
    Private Sub EnabledControls(ByVal bool As Boolean)
        ContextMenu.Enabled = bool
        chkYear.Enabled = bool
        btnSearch.Enabled = bool
        btnCalculate.Enabled = bool
        pnlTop2.Enabled = bool
        ProgressBar.Value = 0
        ProgressBar.Text = ""
        ProgressBar.Visible = IIf(bool = True, False, True)
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal.
    ''' Appending "" turns Nothing into an empty string first.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return (value & "").Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Lists opening-balance batch rows (snb_initial '1', not flagged dc) that still have an unpaid
    ''' care, diaper or other amount. It ignores the date picker and the month options.
    ''' </summary>
    Private Sub initialList(ByVal sChart As String)
        Dim query As String
        Dim dt As DataTable

        Dim cVender As String
        Dim nUnkownChecked As Boolean
        Dim nCount As Integer
        Dim i As Integer

        ' The vendor code is the first four characters of the combo text, e.g. "0000 | 전체" gives
        ' "0000". Both "0000" and an empty value add no vendor filter. With chkUnkonwn checked,
        ' rows stored under "9999" (listed as 미등록) are included as well.
        cVender = Strings.Left(Trim(cmbVender.Text), 4)
        nUnkownChecked = chkUnkonwn.Checked
        sprList.Sheets(0).RowCount = 0
        query = " SELECT * FROM snbatch "
        query &= " WHERE snb_initial = '1' "
        query &= " AND snb_dc <> '1' "
        query &= " AND ( snb_carerest > 0 or snb_daiperrest > 0 or snb_etcrest > 0 )"
        If Trim(sChart) <> "" Then query &= " AND snb_chart = '" & SqlText(sChart) & "' "

        If cVender <> "" And cVender <> "0000" Then
            If nUnkownChecked Then
                query &= " AND snb_vender in ('" & cVender & "', '9999' ) "
            Else
                query &= " AND snb_vender = '" & cVender & "' "
            End If
        End If

        query &= " ORDER BY snb_chart ASC, snb_ibymd ASC, snb_ymd ASC "

        dt = My_SELECT(myCon, query, "care")

        nCount = dt.Rows.Count
        i = 0
        For Each dr As DataRow In dt.Rows
            Dim sinfoR As snbRecord
            sinfoR = snbReadFromRs(dr)

            snbSpreadAdd(sprList.Sheets(0), sinfoR, True)
            i = i + 1
            ' Integer percentage of rows done, e.g. 3 of 8 rows gives Int(37.5) = 37. nCount is
            ' never zero here, because the loop body runs only when rows exist.
            ProgressBar.Value = Int((i / nCount) * 100)
            ProgressBar.Text = ProgressBar.Value & "%"
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Appends one record after the last row holding data, so callers can add rows in any order
    ''' without tracking an index. Column 0 keeps the record itself in Tag; the other cells are
    ''' display copies looked up by column key.
    ''' </summary>
    Friend Sub snbSpreadAdd(ByVal sv As FarPoint.Win.Spread.SheetView, ByVal snbR As snbRecord, Optional ByVal nInitial As Boolean = False)
        With sv
            Dim xRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            ' When the sheet is full it grows by 100 rows instead of one at a time. ListLoad and
            ' ibwonList trim the spare rows afterwards.
            If .RowCount <= xRow Then .RowCount += 100
            .Cells(xRow, 0).Tag = snbR
            ' Sets the default check. Opening-balance rows are checked while Calculated is "0";
            ' other rows are checked while Auto is 0, meaning no batch row has been saved for them
            ' yet.
            If nInitial Then
                If snbR.Calculated = "0" Then .Cells(xRow, 0).Value = True
            Else
                If snbR.Auto = 0 Then .Cells(xRow, 0).Value = True
            End If
            .Cells(xRow, .Columns("차트번호").Index).Value = snbR.Chart
            .Cells(xRow, .Columns("수진자명").Index).Value = snbR.Suname
            .Cells(xRow, .Columns("성").Index).Value = snbR.Sex
            .Cells(xRow, .Columns("나이").Index).Value = snbR.Age
            ' Dates are yyyyMMdd strings. Val makes them numbers, and the mask inserts dashes. An
            ' empty date gives Val 0 and shows as 0000-00-00.
            .Cells(xRow, .Columns("입원일자").Index).Value = Format(Val(snbR.Ibymd), "0000-00-00")
            .Cells(xRow, .Columns("병실").Index).Value = BscodeStr(snbR.bsCode)
            .Cells(xRow, .Columns("마감일자").Index).Value = snbR.calDay  '202108 종사자일때 사용금지
            .Cells(xRow, .Columns("시작일자").Index).Value = Format(Val(snbR.Fymd), "0000-00-00")
            .Cells(xRow, .Columns("종료일자").Index).Value = Format(Val(snbR.Lymd), "0000-00-00")
            .Cells(xRow, .Columns("수납예정일자").Index).Value = Format(Val(snbR.Ymd), "0000-00-00")
            .Cells(xRow, .Columns("수납종류").Index).Value = snbR.Kind & " " & baseKindNameSeek(snbR.Kind)
            ' The "#,###" mask shows thousands separators, and a zero amount shows as an empty
            ' cell rather than 0.
            .Cells(xRow, .Columns("간병비(약정)").Index).Value = Format(snbR.careKumak, "#,###")
            .Cells(xRow, .Columns("기저귀(약정)").Index).Value = Format(snbR.daiperKumak, "#,###")
            .Cells(xRow, .Columns("기타(약정)").Index).Value = Format(snbR.etcKumak, "#,###")
            .Cells(xRow, .Columns("합계(약정)").Index).Value = Format(snbR.careTotal, "#,###")
            .Cells(xRow, .Columns("간병비(미납)").Index).Value = Format(snbR.careRest, "#,###")
            .Cells(xRow, .Columns("기저귀(미납)").Index).Value = Format(snbR.daiperRest, "#,###")
            .Cells(xRow, .Columns("기타(미납)").Index).Value = Format(snbR.etcRest, "#,###")
            .Cells(xRow, .Columns("합계(미납)").Index).Value = Format(snbR.careRest + snbR.daiperRest + snbR.etcRest, "#,###")   '202108 분리 사용금지
            .Cells(xRow, .Columns("간병비(선할인)").Index).Value = Format(snbR.dcCareKumak, "#,###")
            .Cells(xRow, .Columns("기저귀(선할인)").Index).Value = Format(snbR.dcDaiperKumak, "#,###")
            .Cells(xRow, .Columns("기타(선할인)").Index).Value = Format(snbR.dcEtcKumak, "#,###")
            .Cells(xRow, .Columns("합계(선할인)").Index).Value = Format(snbR.dcCareKumak + snbR.dcDaiperKumak + snbR.dcEtcKumak, "#,###")  '202108 분리 사용금지
            .Cells(xRow, .Columns("유형").Index).Value = snbR.Yuhyung
            .Cells(xRow, .Columns("참고사항").Index).Value = snbR.Chamgo
            .Cells(xRow, .Columns("snbAuto").Index).Value = snbR.Auto
            .Cells(xRow, .Columns("해당년월").Index).Value = snbR.Ym
            .Cells(xRow, .Columns("주보호자이름").Index).Value = snbR.guardianName
            .Cells(xRow, .Columns("주보호자연락처").Index).Value = snbR.guardianTel
            .Cells(xRow, .Columns("부보호자이름").Index).Value = snbR.guardianName2
            .Cells(xRow, .Columns("부보호자연락처").Index).Value = snbR.guardianTel2
            .Cells(xRow, .Columns("월간병비(기본)").Index).Value = Format(snbR.baseCareKumak, "#,###")
            .Cells(xRow, .Columns("일간병비(기본)").Index).Value = Format(snbR.baseCareDayKumak, "#,###")
            .Cells(xRow, .Columns("케어체크").Index).Value = snbR.careCheck                             '20210512 추가
            .Cells(xRow, .Columns("월기저귀(기본)").Index).Value = Format(snbR.baseDaiperKumak, "#,###")
            .Cells(xRow, .Columns("일기저귀(기본)").Index).Value = Format(snbR.baseDaiperDayKumak, "#,###")
            .Cells(xRow, .Columns("월기타(기본)").Index).Value = Format(snbR.baseEtcKumak, "#,###")
            .Cells(xRow, .Columns("일기타(기본)").Index).Value = Format(snbR.baseEtcDayKumak, "#,###")
            .Cells(xRow, .Columns("간병비할인율").Index).Value = snbR.dcCarePer
            .Cells(xRow, .Columns("기저귀할인율").Index).Value = snbR.dcDaiperPer
            .Cells(xRow, .Columns("퇴원일자").Index).Value = snbR.Teymd
            .Cells(xRow, .Columns("퇴원시간").Index).Value = snbR.teTime
            .Cells(xRow, .Columns("거래처").Index).Value = SelectVenNM(snbR.Vender)
            Dim cRefChamgo As String
            ' Runs one extra query per added row. When a patient note exists, the row height grows
            ' to fit the wrapped text.
            cRefChamgo = SnBaseInfoChamgoRead(snbR)
            If cRefChamgo <> "" Then
                .Cells(xRow, .Columns("환자정보참고사항").Index).Value = cRefChamgo
                .Rows(xRow).Height = .GetPreferredRowHeight(xRow)
            End If
            ' Only saved rows are coloured: careCheck "2" is red, "1" is blue, and otherwise
            ' green. In opening-balance mode green additionally requires Calculated "1".
            If snbR.Auto <> 0 Then
                '190916 초기미납
                Select Case Trim(snbR.careCheck)
                    Case "2" : .Cells(xRow, 0, xRow, .ColumnCount - 1).ForeColor = Color.Red
                    Case "1" : .Cells(xRow, 0, xRow, .ColumnCount - 1).ForeColor = Color.Blue
                    Case Else
                        If nInitial Then
                            If Trim(snbR.Calculated) = "1" Then
                                .Cells(xRow, 0, xRow, .ColumnCount - 1).ForeColor = Color.Green
                            End If
                        Else
                            .Cells(xRow, 0, xRow, .ColumnCount - 1).ForeColor = Color.Green
                        End If
                End Select
            End If
            ' Rows with Jabo "1" get a pink background from column 2 onward, leaving the first two
            ' columns as they are.
            If Trim(snbR.Jabo) = "1" Then
                .Cells(xRow, 2, xRow, .ColumnCount - 1).BackColor = Color.FromArgb(255, 128, 255)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns "" straight away when any of the four key fields is blank, so no query is built with
    ''' an empty key. Otherwise it returns the note from the first matching snbaseinfo row, or ""
    ''' when none matches.
    ''' </summary>
    Private Function SnBaseInfoChamgoRead(ByVal snbR As snbRecord) As String
        If Trim(snbR.itAuto & "") = "" OrElse Trim(snbR.Chart & "") = "" OrElse Trim(snbR.Ymd & "") = "" OrElse Trim(snbR.Ibymd & "") = "" Then
            Return ""
        End If
        Dim query As String
        Dim dt As DataTable
        Dim snbInfoChamgo As String
        query = String.Format(" SELECT sinfo_itauto, sinfo_chart, sinfo_ymd, sinfo_ibymd, sinfo_vender, sinfo_chamgo FROM snbaseinfo 
                                   WHERE sinfo_itauto = '{0}'
                                   AND sinfo_chart = '{1}'
                                   AND sinfo_ymd = '{2}'
                                   AND sinfo_ibymd = '{3}'
                                   AND sinfo_vender = '{4}'", snbR.itAuto, snbR.Chart, snbR.Ymd, snbR.Ibymd, snbR.Vender)

        dt = My_SELECT(myCon, query, "care")
        If dt.Rows.Count > 0 Then
            snbInfoChamgo = dt.Rows(0)("sinfo_chamgo") & ""
        Else
            snbInfoChamgo = ""
        End If

        dt.Dispose()
        dt = Nothing

        Return snbInfoChamgo
    End Function

    ''' <summary>
    ''' Builds billing periods from admissions and care contracts, one calendar month per pass. A
    ''' single month comes from the date picker; with chkYear the range runs from January of the
    ''' picked year to December, or only to the current month when the picked year is the current
    ''' year.
    ''' </summary>
    Private Sub ibwonList(Optional ByVal sChart As String = "")
        Dim query As String
        Dim agoYmd As String
        Dim ibwonYmd As String
        Dim nLastDay As Integer
        Dim startDay As Integer
        Dim endDay As Integer

        Dim dt As DataTable
        Dim dR1 As DataRow
        Dim snbR As snBaseInfoRecord

        Dim maxDay As Integer
        Dim ilsu As Integer
        Dim i As Integer
        Dim tewonR As snBaseInfoRecord

        Dim sYmdm As DateTime
        Dim eYmdm As DateTime

        Dim iStr As DateTime
        Dim cVender As String
        Dim nUnkownChecked As Boolean
        Dim nCount As Integer

        sYmdm = DatePicker.Value
        iStr = sYmdm
        eYmdm = sYmdm
        ' Year mode starts on the 1st, and AddMonths keeps day 1 on every pass. As a result
        ' nLastDay below is 1 in year mode, but the closing-day filter that uses it is skipped in
        ' that mode anyway.
        If chkYear.Checked Then
            sYmdm = Format(sYmdm, "yyyy-01-01")
            If sYmdm.Year < Date.Now.Year Then
                eYmdm = Format(sYmdm, "yyyy-12-31")
            Else
                eYmdm = Format(Date.Now, "yyyy-MM") & "-" & Date.DaysInMonth(Date.Now.Year, Date.Now.Month)
            End If
        End If
        iStr = sYmdm
        sprList.Sheets(0).RowCount = 0
        Do

            ilsu = 0
            nCount = 0
            ' agoYmd is the first day of the month and ibwonYmd its last day. Together they bound
            ' the overlap tests in the query below.
            agoYmd = Format(iStr, "yyyMM01")
            ibwonYmd = Format(iStr, "yyyMM") & Date.DaysInMonth(iStr.Year, iStr.Month)
            nLastDay = iStr.Day
            maxDay = Date.DaysInMonth(iStr.Year, iStr.Month)
            cVender = Strings.Left(Trim(cmbVender.Text), 4)
            nUnkownChecked = chkUnkonwn.Checked
            ' Chooses which closing days (sinfo_calday) to match. If the picked day is the last
            ' day of the month, all closing days from that day up to 31 are matched. For example,
            ' picking the 30th of a 30-day month matches closing days 30 and 31; picking the 15th
            ' matches only 15.
            If maxDay <= nLastDay Then
                startDay = maxDay
                endDay = 31
            Else
                startDay = nLastDay
                endDay = nLastDay
            End If

            ProgressBar.Value = 0
            ProgressBar.Text = ""
            ProgressBar.Visible = True

            query = " SELECT it_auto, it_chart, it_ibymd, it_teymd, it_tetime, it_suname, it_sex, it_birthday, it_bscode, ch_saup, ch_yuhyung, "
            query &= " ch_etc2 AS ch_jongbl, ch_jabo, sinfo_ymd, sinfo_lastymd, sinfo_kind, sinfo_calday, sinfo_snday, sinfo_carekumak, "
            query &= " sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, "
            query &= " sinfo_guardiantel2, sinfo_calmethod,  sinfo_dccareper, sinfo_dcdaiperper, sinfo_dcetcper, sinfo_etc1, sinfo_vender "
            query &= " FROM cs2002.it, cs2002.ich, care.snbaseinfo "
            query &= " WHERE it_auto = ch_itauto "
            query &= " AND it_auto = sinfo_itauto "
            query &= " AND it_chart = sinfo_chart "
            query &= " AND it_ibymd = sinfo_ibymd "
            ' The admission must start by month end and either have it_gubun other than '2' or
            ' have a discharge date on or after the month start. The contract
            ' (sinfo_ymd..sinfo_lastymd) and the ich period must also overlap the month.
            query &= " AND it_ibymd <= '" & ibwonYmd & "' "
            query &= " AND ( it_gubun <> '2' OR  ( it_gubun = '2' AND it_teymd >= '" & agoYmd & "' )) "
            ' chkTewon replaces the closing-day filter with "discharged on the picked date".
            ' chkAll and chkYear drop the closing-day filter altogether.
            If chkTewon.Checked Then
                query &= " AND it_teymd = '" & Format(iStr, "yyyyMMdd") & "' "
            ElseIf chkAll.Checked = False And chkYear.Checked = False Then
                query &= " AND sinfo_calday >= '" & startDay & "' "
                query &= " AND sinfo_calday <= '" & endDay & "' "
            End If
            query &= " AND sinfo_ymd <= '" & ibwonYmd & "' "
            query &= " AND sinfo_lastymd >= '" & agoYmd & "' "
            If Trim(sChart) <> "" Then query &= " AND sinfo_chart = '" & SqlText(sChart) & "' "
            query &= " AND ch_jabo IN ( '0' )"
            query &= " AND ch_startymd <= '" & ibwonYmd & "' AND ( ch_gubun = '0' OR ( ch_gubun <> '0' AND ch_endymd >= '" & agoYmd & "')) "
            query &= " AND sinfo_kind = '1' "
            If cVender <> "" And cVender <> "0000" Then
                If nUnkownChecked Then
                    query &= " AND sinfo_vender in ( '" & cVender & "', '9999' ) "
                Else
                    query &= " AND sinfo_vender = '" & cVender & "' "
                End If
            End If
            query &= " GROUP BY it_auto, it_chart, it_ibymd, ch_jabo, sinfo_ymd "
            query &= " ORDER BY it_chart ASC, it_ibymd ASC, ch_startymd ASC, ch_jabo ASC, sinfo_ymd ASC "


            dt = My_SELECT(myCon, query, "")
            ' Continue Do jumps to the Loop While test, so the month is advanced here first;
            ' otherwise an empty month would repeat forever.
            If dt.Rows.Count = 0 Then
                dt = Nothing
                iStr = iStr.AddMonths(1)
                Continue Do
            End If
            nCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                dR1 = dt.Rows(i)

                ' Lets the progress bar repaint during long scans. Button clicks can also run
                ' while this loop is active.
                Application.DoEvents()

                snbR = baseInfoReadFromIt(dR1, iStr)
                Dim LastYmd As String = Nothing
                ' LastYmd comes back holding the end date of the last saved batch row found for
                ' this period, or stays Nothing when none exists.
                newRecordInsert(snbR, LastYmd)

                tewonR = Nothing
                ' Splits off a discharge stub. This applies when the contract runs past the
                ' discharge month and the regular period closes earlier in that same month. For
                ' example, with closing day 20 and discharge on the 25th, a second period runs
                ' from the 21st to the 25th.
                If Trim(snbR.Teymd) <> "" And Strings.Left(snbR.lastYmd, 6) > Strings.Left(snbR.Teymd, 6) And Trim(snbR.Eymd) < Trim(snbR.Teymd) And Strings.Left(snbR.Eymd, 6) = Strings.Left(snbR.Teymd, 6) Then
                    tewonR = snbR
                    tewonR.Symd = Format(DateAdd("d", 1, Format(Val(tewonR.Eymd), "0000-00-00")), "yyyyMMdd")
                    tewonR.Eymd = snbR.Teymd
                    tewonR.Snymd = tewonR.Eymd
                    newRecordInsert(tewonR, LastYmd)
                End If

                ' When saved rows were found, this proposes the next period: it starts the day
                ' after the last saved end date and runs to the closing day in that month. The
                ' closing day is capped at the month length, e.g. a closing day of 31 in a 30-day
                ' month ends on the 30th. The end is also kept within the contract end date and
                ' the discharge date.
                If LastYmd <> "" Then
                    Dim stDt As String
                    stDt = Format(Val(LastYmd), "0000-00-00")
                    If IsDate(stDt) Then
                        Dim sDt As Date = CDate(stDt)
                        tewonR = snbR
                        tewonR.Symd = Format(sDt.AddDays(1), "yyyyMMdd")
                        Dim Ldy As Integer = DateTime.DaysInMonth(sDt.Year, sDt.Month)

                        If Val(snbR.calDay) > 0 Then
                            Ldy = If(Val(snbR.calDay) > Ldy, Ldy, Format(Val(snbR.calDay), "00"))
                        End If

                        tewonR.Eymd = Format(sDt, "yyyyMM") & Format(Ldy, "00")
                        If Len(tewonR.lastYmd) = 8 AndAlso tewonR.Eymd > tewonR.lastYmd Then tewonR.Eymd = tewonR.lastYmd


                        If Trim(snbR.Teymd) <> "" AndAlso tewonR.Eymd >= snbR.Teymd Then
                            tewonR.Eymd = snbR.Teymd
                        End If
                        tewonR.Snymd = tewonR.Eymd

                        ' The follow-on period is added only for the last row of each chart in
                        ' this result set, i.e. when the next row is a different chart or this is
                        ' the final row. It is also skipped when its start would fall after its
                        ' end.
                        Dim njumpM As Boolean = True
                        If i < dt.Rows.Count - 1 Then
                            Dim snbR_Next As snBaseInfoRecord = baseInfoReadFromIt(dt.Rows(i + 1), iStr)
                            If snbR.Chart = snbR_Next.Chart Then
                                njumpM = False
                            End If
                        End If

                        If njumpM = True AndAlso tewonR.Symd <= tewonR.Eymd Then
                            newRecordInsert(tewonR)
                        End If
                    End If
                End If

                ilsu += 1
                ProgressBar.Value = Int((ilsu / nCount) * 100)
                ProgressBar.Text = ProgressBar.Value & "%" & IIf(chkYear.Checked, Format(iStr, "(yyyy년 MM월 데이터)"), "")
            Next
            ' Trims the spare rows after each month, so the next month's appends continue directly
            ' below the real data.
            With sprList.Sheets(0)
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End With
            iStr = iStr.AddMonths(1)
        Loop While Format(iStr, "yyyyMM") <= Format(eYmdm, "yyyyMM")
        dt = Nothing
    End Sub
    ''' <summary>
    ''' Turns one joined admission/contract row into the billing period that closes in tDate's
    ''' month, covering Symd to Eymd, plus the scheduled payment date Snymd and the month key Ym. It
    ''' does not touch the form, which is why it can be Shared.
    ''' </summary>
    Friend Shared Function baseInfoReadFromIt(ByVal dR As DataRow, ByVal tDate As DateTime) As snBaseInfoRecord

        Dim snbR As snBaseInfoRecord = New snBaseInfoRecord(True)
        Dim lastDay As String = DateTime.DaysInMonth(tDate.Year, tDate.Month)
        Dim ym As String = Format(tDate, "yyyyMM")
        Dim bYmd As String

        snbR.itAuto = dR("it_auto")
        snbR.Chart = Trim(dR("it_chart") & "")
        snbR.Ibymd = Trim(dR("it_ibymd") & "")

        snbR.Jabo = Trim(dR("ch_jabo") & "")
        snbR.Ymd = Trim(dR("sinfo_ymd") & "")
        snbR.lastYmd = Trim(dR("sinfo_lastymd") & "")
        snbR.Kind = Trim(dR("sinfo_kind") & "")
        snbR.calMethod = Trim(dR("sinfo_calmethod") & "")
        snbR.calDay = Trim(dR("sinfo_calday") & "") '202108 마감일 종사자용 사용금지
        snbR.snDay = Trim(dR("sinfo_snday") & "")
        snbR.careKumak = dR("sinfo_carekumak")
        snbR.careDayKumak = dR("sinfo_caredaykumak")
        snbR.daiperKumak = dR("sinfo_daiperkumak")
        snbR.daiperDayKumak = dR("sinfo_daiperdaykumak")
        snbR.etcKumak = dR("sinfo_etckumak")
        snbR.etcDayKumak = dR("sinfo_etcdaykumak")
        snbR.guardianName = Trim(dR("sinfo_guardianname") & "")
        snbR.guardianTel = Trim(dR("sinfo_guardiantel") & "")
        snbR.guardianName2 = Trim(dR("sinfo_guardianname2") & "")
        snbR.guardianTel2 = Trim(dR("sinfo_guardiantel2") & "")
        snbR.dcCarePer = dR("sinfo_dccareper")
        snbR.dcDaiperPer = dR("sinfo_dcdaiperper")
        snbR.dcEtcPer = dR("sinfo_dcetcper")
        snbR.Suname = Trim(dR("it_suname") & "")
        snbR.bsCode = Trim(dR("it_bscode") & "")
        snbR.Sex = Trim(dR("it_sex") & "")
        snbR.Teymd = Trim(dR("it_teymd") & "")
        snbR.teTime = Trim(dR("it_tetime") & "")
        snbR.Etc1 = Trim(dR("sinfo_etc1") & "")
        snbR.Vender = Trim(dR("sinfo_vender") & "")

        bYmd = Trim(dR("it_birthday") & "")

        ' The period closes on the closing day, or on the month's last day when the closing day is
        ' at or beyond it. For a 28-day month with closing day 31, the period runs from the 1st to
        ' the 28th. With closing day 15, it runs from the 16th of the previous month to the 15th.
        If Val(lastDay) <= Val(snbR.calDay) Then    ' 202108데이터
            snbR.Eymd = ym & lastDay
        Else
            snbR.Eymd = ym & snbR.calDay
        End If

        If Val(lastDay) <= Val(snbR.calDay) Then    '202108데이터
            snbR.Symd = Strings.Left(snbR.Eymd, 6) & "01"
        Else
            snbR.Symd = Format(DateAdd("d", +1, DateAdd("m", -1, Format(Val(snbR.Eymd), "0000-00-00"))), "yyyyMMdd")
        End If

        ' Clamps the period in a fixed order: end no later than discharge, start no earlier than
        ' contract start, end no later than contract end, start no earlier than admission. Because
        ' yyyyMMdd strings sort like dates, plain string comparison works.
        If Trim(snbR.Teymd) <> "" And Trim(snbR.Eymd) > Trim(snbR.Teymd) Then
            snbR.Eymd = snbR.Teymd
        End If
        If Trim(snbR.Symd) < Trim(snbR.Ymd) Then
            snbR.Symd = snbR.Ymd
        End If
        If Trim(snbR.lastYmd) < Trim(snbR.Eymd) Then
            snbR.Eymd = snbR.lastYmd
        End If
        If Trim(snbR.Symd) < Trim(snbR.Ibymd) Then
            snbR.Symd = snbR.Ibymd
        End If

        ' Age is taken as of the period start, from the first three characters of AgeCalculate's
        ' result.
        snbR.Age = Val(Strings.Left(AgeCalculate(snbR.Symd, bYmd), 3))
        ' The payment date falls on the payment day of this month, or on the month's last day when
        ' the payment day goes past it. When the payment day comes before the closing day, it
        ' moves one month later. It is never later than the discharge date.
        If snbR.snDay > lastDay Then    '202108 데이터
            snbR.Snymd = ym & lastDay
        Else
            snbR.Snymd = ym & Format(Val(snbR.snDay), "00")
        End If

        If snbR.snDay < snbR.calDay Then    '202108 데이터
            snbR.Snymd = Format(DateAdd("m", 1, Format(Val(snbR.Snymd), "0000-00-00")), "yyyyMMdd")
        End If

        If Trim(snbR.Teymd) <> "" AndAlso Trim(snbR.Teymd) < Trim(snbR.Snymd) Then
            snbR.Snymd = snbR.Teymd
        End If

        snbR.Ym = Strings.Left(snbR.Eymd, 6)

        ' Periods for rows with Jabo "1" carry zero amounts in every fee field.
        If Trim(snbR.Jabo) = "1" Then
            snbR.careKumak = 0
            snbR.careDayKumak = 0
            snbR.daiperKumak = 0
            snbR.daiperDayKumak = 0
            snbR.etcKumak = 0
            snbR.etcDayKumak = 0
        End If
        Return snbR
    End Function
    ''' <summary>
    ''' Does nothing when the start date is after the end date. When saved batch rows cover the
    ''' period, snbReadFromCharts shows them instead. Otherwise it prices and adds a new record,
    ''' except in year mode, where only saved rows are listed.
    ''' </summary>
    Private Sub newRecordInsert(ByVal osinfoR As snBaseInfoRecord, Optional ByRef Lymd As String = Nothing)
        If Trim(osinfoR.Symd) <= Trim(osinfoR.Eymd) Then
            osinfoR.Jinchal = ibwonJinchalSeek(osinfoR.itAuto, osinfoR.Chart, osinfoR.Ibymd, osinfoR.Symd, osinfoR.bsCode)
            ' Or evaluates both sides, so snbReadFromCharts still runs and adds saved rows even
            ' when chkYear is checked.
            If snbReadFromCharts(osinfoR, 0, Lymd) Or chkYear.Checked Then
            Else
                ibwonYuhyungSeek(osinfoR)
                Dim snbR As snbRecord
                snbR = snbDataMake(osinfoR)
                snbSpreadAdd(sprList.Sheets(0), snbR)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds saved, non-opening, non-dc batch rows for the same admission, month and Jabo whose
    ''' dates overlap the period, and adds each one to the grid. Lymd ends up holding the last row's
    ''' end date; because of the fymd ascending order, that is the row with the latest start. The
    ''' function returns True when at least one row was found.
    ''' </summary>
    Private Function snbReadFromCharts(ByVal osinfoR As snBaseInfoRecord, ByRef Row As Integer, Optional ByRef Lymd As String = Nothing) As Boolean
        Dim query As String
        Dim dt As DataTable
        query = " SELECT * FROM snbatch "
        query &= " WHERE snb_itauto = " & osinfoR.itAuto
        query &= " AND snb_chart = '" & osinfoR.Chart & "' "
        query &= " AND snb_ibymd = '" & osinfoR.Ibymd & "' "
        query &= " AND snb_ym = '" & osinfoR.Ym & "' "
        query &= " AND snb_lymd >= '" & osinfoR.Symd & "' "
        query &= " AND snb_fymd <= '" & osinfoR.Eymd & "' "
        query &= " AND snb_jabo = '" & osinfoR.Jabo & "' "
        query &= " AND snb_initial <> '1' "
        query &= " AND snb_dc <> '1' "
        query &= " ORDER BY snb_ibymd DESC, snb_ym DESC, snb_fymd ASC "

        dt = My_SELECT(myCon, query, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        Dim bGija As Boolean = False
        For Each dr As DataRow In dt.Rows
            Dim snbR As snbRecord
            snbR = snbReadFromRs(dr)

            snbSpreadAdd(sprList.Sheets(0), snbR)
            Lymd = snbR.Lymd
            bGija = True
        Next

        dt = Nothing
        Return bGija
    End Function
    ''' <summary>
    ''' Builds an unsaved batch record from a period. Ymd takes the payment date, and Fymd/Lymd take
    ''' the period bounds. Every amount still owed starts equal to the charge, since nothing has
    ''' been paid yet.
    ''' </summary>
    Friend Shared Function snbDataMake(ByVal osinfoR As snBaseInfoRecord) As snbRecord
        Dim snbR As snbRecord

        snbR = New snbRecord(True)
        snbR.itAuto = osinfoR.itAuto
        snbR.Saup = osinfoR.Saup
        snbR.Weibgu = osinfoR.Weibgu
        snbR.Chart = osinfoR.Chart
        snbR.Yuhyung = osinfoR.Yuhyung
        snbR.Jinchal = osinfoR.Jinchal
        snbR.Ymd = osinfoR.Snymd
        snbR.Ibymd = osinfoR.Ibymd
        snbR.Jabo = osinfoR.Jabo
        snbR.Ym = osinfoR.Ym
        snbR.Fymd = osinfoR.Symd
        snbR.Lymd = osinfoR.Eymd

        snbR.Suname = osinfoR.Suname
        snbR.Sex = osinfoR.Sex
        snbR.Age = osinfoR.Age

        snbR.bsCode = osinfoR.bsCode
        snbR.Kind = osinfoR.Kind
        snbR.calMethod = osinfoR.calMethod
        snbR.calDay = osinfoR.calDay '202108
        snbR.snDay = osinfoR.snDay
        Dim cChart As String = snbR.Chart
        Dim cIbymd As String = snbR.Ibymd
        Dim cTeymd As String = ""
        Dim cOutingYmd As String = ""
        Dim cGoingYmd As String = ""
        snbR.Teymd = teymdSeek(cChart, cIbymd, cTeymd, cOutingYmd, cGoingYmd, snbR.teTime)


        snbR.Jinchal = ibwonJinchalSeek(snbR.itAuto, snbR.Chart, snbR.Ibymd, snbR.Fymd, snbR.bsCode)

        Dim iCalmethod As String = osinfoR.Etc1
        Dim eDay As Integer
        Dim maxDay As Integer
        ' eDay counts days inclusive, e.g. a period from the 11th to the 20th gives 10. maxDay is
        ' the length of the start month, capped at 30.
        eDay = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
        maxDay = DateTime.DaysInMonth(Val(Strings.Left(snbR.Fymd, 4)), Mid(Val(snbR.Fymd), 5, 2))       '20130202
        If maxDay > 30 Then maxDay = 30
        ' When Etc1 is "1", charges are always day count × daily rate. For example, 10 days at a
        ' daily rate of 50,000 gives 500,000.
        If iCalmethod = "1" Then            '일간 계산
            snbR.careKumak = eDay * osinfoR.careDayKumak
            snbR.daiperKumak = eDay * osinfoR.daiperDayKumak
            snbR.etcKumak = eDay * osinfoR.etcDayKumak
        Else
            ' And binds tighter than Or, so the period is prorated in three cases: it starts on an
            ' admission day other than the 1st, it ends on a discharge day before the 30th, or it
            ' is shorter than the capped month length. A full 31-day month (eDay 31, maxDay 30) is
            ' charged the monthly amount.
            If Trim(snbR.Ibymd) = Trim(snbR.Fymd) And Mid(snbR.Ibymd, 7, 2) <> "01" Or Trim(snbR.Teymd) = Trim(snbR.Lymd) And Val(Mid(snbR.Teymd, 7, 2)) < 30 Or eDay < maxDay Then
                If eDay > 30 Then eDay = 30
                ' Ends on the discharge day with a discharge time recorded, on an admission that
                ' did not start that same day, so one day is dropped. Any result below 1 becomes
                ' 0.
                If Trim(snbR.Lymd) = Trim(snbR.Teymd) And Trim(snbR.teTime) <> "" And Trim(snbR.Ibymd) <> Trim(snbR.Teymd) Then eDay = eDay - 1 '202108
                If eDay < 1 Then eDay = 0
                snbR.careKumak = eDay * osinfoR.careDayKumak
                snbR.daiperKumak = eDay * osinfoR.daiperDayKumak
                snbR.etcKumak = eDay * osinfoR.etcDayKumak
            Else
                snbR.careKumak = osinfoR.careKumak
                snbR.daiperKumak = osinfoR.daiperKumak
                snbR.etcKumak = osinfoR.etcKumak
            End If
        End If

        ' Keeps the contract's monthly and daily rates next to the computed charges, for display
        ' in the base-rate columns.
        snbR.baseCareKumak = osinfoR.careKumak
        snbR.baseCareDayKumak = osinfoR.careDayKumak
        snbR.baseDaiperKumak = osinfoR.daiperKumak
        snbR.baseDaiperDayKumak = osinfoR.daiperDayKumak
        snbR.baseEtcKumak = osinfoR.etcKumak
        snbR.baseEtcDayKumak = osinfoR.etcDayKumak

        snbR.guardianName = osinfoR.guardianName
        snbR.guardianTel = osinfoR.guardianTel
        snbR.guardianName2 = osinfoR.guardianName2
        snbR.guardianTel2 = osinfoR.guardianTel2

        snbR.dcCarePer = osinfoR.dcCarePer
        snbR.dcDaiperPer = osinfoR.dcDaiperPer
        snbR.dcEtcPer = osinfoR.dcEtcPer

        snbR.careTotal = snbR.careKumak + snbR.daiperKumak + snbR.etcKumak
        snbR.careRest = snbR.careKumak
        snbR.daiperRest = snbR.daiperKumak
        snbR.etcRest = snbR.etcKumak
        snbR.Vender = osinfoR.Vender
        Return snbR
    End Function

    ''' <summary>
    ''' Processes every grid row in order, checked or not; oneChartCalculate decides which rows to
    ''' skip. With chkReCalculate on, rows already saved are removed and saved again.
    ''' </summary>
    Private Sub batchCalculate()
        Dim nRe As Boolean = chkReCalculate.Checked
        Dim cnt As Integer
        EnabledControls(False)
        With sprList.Sheets(0)
            If .RowCount = 0 Then
                Msg("계산할 환자가 없습니다.", MessageBoxButtons.OK, 1, "")
                EnabledControls(True)
                Exit Sub
            End If
            For cnt = 0 To .RowCount - 1
                Dim snbR As snbRecord = CType(.Cells(cnt, 0).Tag, snbRecord)
                ProgressBar.Value = Int(((cnt + 1) / .RowCount) * 100)
                ProgressBar.Text = snbR.Chart & "(" & snbR.Suname & ") 계산중.. " & ProgressBar.Value & "% (" & cnt + 1 & "/" & .RowCount & ")"
                ' The cancel flag is tested before each row, so rows already saved stay saved when
                ' the batch stops.
                If CalculateCancel Then Msg("계산이 중지되었습니다.", MessageBoxButtons.OK, 1, "") : EnabledControls(True) : Exit Sub
                oneChartCalculate(cnt, nRe)
            Next
            Msg("일괄계산이 완료되었습니다.!!", MessageBoxButtons.OK, 1, "")
        End With
        EnabledControls(True)
    End Sub

    ''' <summary>
    ''' Saves one row's record through snbTableAdd after checking whether that row may be saved.
    ''' Unchecked rows are always skipped.
    ''' </summary>
    Private Sub oneChartCalculate(ByVal Row As Integer, ByVal reCalculate As Boolean)
        Dim snbR As New snbRecord
        With sprList.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If Not TypeOf .Cells(Row, 0).Tag Is snbRecord Then Exit Sub
            snbR = CType(.Cells(Row, 0).Tag, snbRecord)
            snbR.Checked = .Cells(Row, 0).Value
            ' Opening-balance rows use Calculated as their saved marker; other rows use a non-zero
            ' Auto. A saved row is skipped unless recalculation is on, in which case its stored
            ' rows are removed before the new save.
            Select Case Trim(snbR.Initial)
                Case "1"    '초기 미납
                    If Trim(snbR.Calculated) = "1" And Not reCalculate OrElse snbR.Checked = False Then
                        Exit Sub
                    ElseIf Trim(snbR.Calculated) = "1" And reCalculate Then
                        snbTableRemove(CurrentUser.ID, snbR, False)
                    End If
                Case Else
                    If snbR.Auto <> 0 And Not reCalculate OrElse snbR.Checked = False Then
                        Exit Sub
                    ElseIf snbR.Auto <> 0 And reCalculate Then
                        snbTableRemove(CurrentUser.ID, snbR, False)
                    End If
            End Select

            ' A record without a day count gets the inclusive length of its period, e.g. from the
            ' 1st to the 30th gives 30.
            If snbR.Ilsu = 0 Then
                snbR.Ilsu = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
            End If
            snbTableAdd(snbR, CurrentUser)
        End With
    End Sub

    ''' <summary>
    ''' Both menu items share this handler; the sender's Name decides between checking and
    ''' unchecking every row.
    ''' </summary>
    Private Sub 전체체크_Click(sender As Object, e As EventArgs) Handles 전체체크.Click, 전체체크취소.Click
        Dim bool As Boolean = IIf(sender.Name = 전체체크.Name, True, False)
        For i As Integer = 0 To sprList.Sheets(0).RowCount - 1
            SprlistCheck(i, bool)
        Next
    End Sub

    ''' <summary>
    ''' With a block selection, it changes only the rows selected in the active column. Otherwise it
    ''' changes only the active row.
    ''' </summary>
    Private Sub 선택체크_Click(sender As Object, e As EventArgs) Handles 선택체크.Click, 선택체크취소.Click
        Dim bool As Boolean = IIf(sender.Name = 선택체크.Name, True, False)
        With sprList.Sheets(0)
            If IsBlocked_Spread(sprList, 0) Then
                For i As Integer = 0 To .RowCount - 1
                    If .IsSelected(i, .ActiveColumnIndex) Then SprlistCheck(i, bool)
                Next
            Else
                SprlistCheck(.ActiveRowIndex, bool)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Edits one saved record in frmCareBatchReset. When that form reports a change, the list is
    ''' reloaded and the cursor is put back on the same row index. Any error from that row no longer
    ''' existing is ignored.
    ''' </summary>
    Private Sub 계산내역수정_Click(sender As Object, e As EventArgs) Handles 계산내역수정.Click
        If UserLevelChk("save") = False Then
            LevelMsg()
            Exit Sub
        End If
        Dim snbR As New snbRecord
        Dim Row As Integer

        With sprList.Sheets(0)
            Row = .ActiveRowIndex
            If Not TypeOf .Cells(Row, 0).Tag Is snbRecord Then Exit Sub
            snbR = CType(.Cells(Row, 0).Tag, snbRecord)
        End With

        Dim nReturn As Boolean = False
        Using mdi As New frmCareBatchReset
            mdi.OpenForms(snbR, nReturn)
        End Using

        If nReturn Then
            ListLoad()
            Try
                sprList.Sheets(0).SetActiveCell(Row, 0)
                sprList.Focus()
            Catch
            End Try
        End If
    End Sub
    Private Sub SprlistCheck(ByVal Row As Integer, ByVal bool As Boolean)
        sprList.Sheets(0).Cells(Row, 0).Value = bool
    End Sub

    ''' <summary>
    ''' Users whose Part is "9" get the 전체 entry and every active vendor; other users see only their
    ''' own vendor, mUsrR.Bu. The 미등록 entry is always listed. The user's own vendor is preselected
    ''' when it appears, otherwise the first item.
    ''' </summary>
    Private Sub LoadVenCombo()
        Dim Query As String
        Dim dt As DataTable

        Dim buName As String = ""
        cmbVender.Items.Clear()
        If mUsrR.Part = "9" Then cmbVender.Items.Add("0000 | 전체")
        cmbVender.Items.Add("9999 | 미등록")
        ' Lists only vendors whose end date is today or later and whose dc flag is '0'.
        Query = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If mUsrR.Part <> "9" Then Query &= " AND vender_auto = '" & mUsrR.Bu & "' "
        dt = My_SELECT(myCon, Query, "care")
        If dt.Rows.Count = 0 Then
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If
        For Each dr As DataRow In dt.Rows
            cmbVender.Items.Add(Trim(dr("vender_auto") & "") & " | " & Trim(dr("vender_nm") & ""))
            If Trim(dr("vender_auto") & "") = mUsrR.Bu Then
                buName = Trim(dr("vender_auto") & "") & " | " & Trim(dr("vender_nm") & "")
            End If
        Next

        If buName <> "" Then
            cmbVender.SelectedItem = buName
        Else
            cmbVender.SelectedIndex = 0
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Maps a vendor code to its name: "9999" gives 미등록 without a query, and an unknown code gives
    ''' "". It runs once for every row added to the grid.
    ''' </summary>
    Private Function SelectVenNM(ByVal Code As String) As String
        Dim Query As String
        Dim dt As DataTable
        Dim cVender As String
        If Code = "9999" Then Return "미등록"
        Query = " SELECT vender_nm FROM vender WHERE vender_auto = '" & Code & "' "

        dt = My_SELECT(myCon, Query, "care")
        If dt.Rows.Count = 0 Then
            cVender = ""
        Else
            cVender = Trim(dt.Rows(0)("vender_nm") & "")
            dt = Nothing
        End If

        Return cVender
    End Function

    ''' <summary>
    ''' Saves the active row's record directly, without the checked, saved or recalculate tests that
    ''' oneChartCalculate applies, and then reloads the list.
    ''' </summary>
    Private Sub 환자별계산_Click(sender As Object, e As EventArgs) Handles 환자별계산.Click
        If FormLoadChk = False Then Exit Sub
        If UserLevelChk("save") = False Then
            LevelMsg()
            Exit Sub
        End If
        Dim snbR As New snbRecord


        With sprList.Sheets(0)
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbRecord Then
                snbR = CType(.Cells(.ActiveRowIndex, 0).Tag, snbRecord)
                If snbR.Chart <> "" Then
                    snbTableAdd(snbR, CurrentUser)
                    Popup("변환되었습니다.", Me, 2000)
                    ListLoad()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the per-chart detail form without a modal loop, seeded with the active row's chart,
    ''' name, sex and age.
    ''' </summary>
    Private Sub 환자별내역_Click(sender As Object, e As EventArgs) Handles 환자별내역.Click
        If FormLoadChk = False Then Exit Sub
        Dim snbR As New snbRecord

        With sprList.Sheets(0)
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbRecord Then
                snbR = CType(.Cells(.ActiveRowIndex, 0).Tag, snbRecord)
                If snbR.Chart <> "" Then
                    Dim fCareChart As New frmCareChart
                    fCareChart.firstSetting(snbR.Chart, snbR.Suname, snbR.Sex, snbR.Age)
                    fCareChart.Show()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' chkAll and chkTewon exclude each other, and chkTewon also clears chkYear, since the
    ''' discharge-date filter in ibwonList applies to a single day.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        If chkAll.Checked = True Then chkTewon.Checked = False
    End Sub

    Private Sub chkTewon_CheckedChanged(sender As Object, e As EventArgs) Handles chkTewon.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        If chkTewon.Checked = True Then
            chkAll.Checked = False
            chkYear.Checked = False
        End If
    End Sub

    Private Sub chkYear_CheckedChanged(sender As Object, e As EventArgs) Handles chkYear.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        If chkYear.Checked = True Then chkTewon.Checked = False
    End Sub

    ''' <summary>
    ''' Rebuilds the combo every time it gains focus, which also resets the selection to the user's
    ''' own vendor or the first item.
    ''' </summary>
    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter
        LoadVenCombo()
    End Sub

    ''' <summary>
    ''' Cancels saved calculations for the selected rows, or for the active row, and then reloads
    ''' the list so removed rows show again as unsaved.
    ''' </summary>
    Private Sub 간병비계산취소ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 간병비계산취소ToolStripMenuItem.Click
        EnabledControls(False)
        With sprList.Sheets(0)
            If IsBlocked_Spread(sprList, 0) Then
                For i As Integer = 0 To .RowCount - 1
                    If .IsSelected(i, .ActiveColumnIndex) Then oneSelectCancel(i)
                Next
            Else
                oneSelectCancel(.ActiveRowIndex)
            End If
        End With
        EnabledControls(True)
        ListLoad()
    End Sub

    ''' <summary>
    ''' Only saved records (Auto &gt; 0) can be cancelled. A record with any amount already
    ''' collected is refused with a message and left as it is. It returns True only when a removal
    ''' was requested.
    ''' </summary>
    Private Function oneSelectCancel(ByVal Row As Integer) As Boolean
        With sprList.Sheets(0)
            If TypeOf .Cells(Row, 0).Tag Is snbRecord Then
                Dim snbR As snbRecord = CType(.Cells(Row, 0).Tag, snbRecord)
                If snbR.Auto > 0 Then
                    If snblSunapKumakSeek(snbR.Auto) > 0 Then
                        Msg(Row & "번 줄의 " & snbR.Suname & "님의 계산내역은 취소할 수 없습니다.!!" & vbCrLf & " 수납된 금액이 존재합니다.!!", MessageBoxButtons.OK, 1, "")
                        Return False
                    End If
                    snbTableRemove(CurrentUser.ID, snbR, True)
                    Return True
                End If
            End If
        End With
        Return False
    End Function

End Class
