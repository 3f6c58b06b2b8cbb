' Records initial unpaid care, diaper and other amounts for inpatients as rows of the snbatch
' table. The left grid lists patients admitted on or before the chosen date who were not
' discharged before it, and shows in blue those that already have a matching initial record.
' Double-clicking a patient, or using the context menu, copies them into the right grid as a new
' record with default dates. The right grid shows the initial records filtered by the vendor
' combo. Save checks its edits, updates rows that have an snb_auto, REPLACEs new rows and reloads
' both grids. The vendor combo, the Save flag and the row tags, which hold ibwonRecord or
' snbRecord values, are shared by these steps.
Imports System.Data
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon
Imports cspModComSpread

Public Class frmCareBatchInitial
    '전역변수 모음
    Friend pUsrR As cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Set to True only at the end of Load, so btn_Click ignores button clicks until both grids
    ''' have been filled.
    ''' </summary>
    Private FormLoadChk As Boolean = False

    ''' <summary>
    ''' sprInitial_Change sets this to False when a cell is edited while no specific vendor is
    ''' selected, and the Save button then does nothing. The next edit made with a valid vendor sets
    ''' it back to True.
    ''' </summary>
    Dim Save As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run before any control is touched. LoadVenCombo selects an item,
    ''' which raises cmbVender_SelectedIndexChanged through its Handles clause, so initialList
    ''' already runs here, before Load reloads both grids.
    ''' </summary>
    Sub New(ByVal UsrR As cspVarSetup.clsVarSetup.userRecord)

        InitializeComponent()
        pUsrR = UsrR
        Call SpreadSetCursor(Me)


        dtpYmd.Value = Date.Now

        sprList.Sheets(0).RowCount = 0
        sprInitial.Sheets(0).RowCount = 0

        Call LoadVenCombo()

    End Sub

    Private Sub frmCareBatchInitial_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' USERNAME is a shared global, so it is set from this user before any list is loaded.
        USERNAME = pUsrR.ID
        Call listLoad()

        FormLoadChk = True

    End Sub

    Private Sub frmCareBatchInitial_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareBatchInitial_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all four buttons and tells them apart by the sender's Name.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnExcel.Click, btnPrint.Click, btnSave.Click
        Dim MsgStr As String = ""

        If FormLoadChk = False Then
            Exit Sub
        End If

        Select Case sender.name
            Case btnExit.Name
                Me.Close()

            Case btnExcel.Name
                Call SaveExcel("환자별초기미납금액", sprInitial, True)

            Case btnPrint.Name
                ' The header and footer use FarPoint print codes: /c centres the text, /l and /r
                ' align it left and right, the /fn and /fz groups set the font name and size, /p
                ' inserts the page number and /n breaks the line.
                Dim PDate As String = Format(Date.Now, "yyyy-MM-dd")
                Dim Font1 As String = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
                Dim Font2 As String = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
                Dim strHeader As String = "/c" & Font1 & "환자별 초기 미납금액/n /n "
                Dim strFooter As String = "/l" & Font2 & "출력일자 : " & PDate & "/r#Page : /p/n "

                Call SpreadPrint(sprInitial, 0, strHeader, strFooter, True, PrintHeader.Show, PrintHeader.Show)

            Case btnSave.Name
                ' Saving needs the save permission from UserLevelChk. Without it, LevelMsg reports
                ' the refusal and nothing is written.
                If UserLevelChk("save") = False Then
                    Call LevelMsg()
                    Exit Sub
                End If

                ' After saving, the right grid is reloaded, and then listLoad reloads the left
                ' grid and the right grid again. This keeps the blue marks on patients in step
                ' with the records just written.
                If Save = True Then
                    Call initialSave()
                    Call initialList()
                    Call listLoad()
                End If

        End Select

    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        Dim Ss As FpSpread

        If sprList.ActiveSheet.RowCount = 0 Then Exit Sub

        ' SpreadSort and SetActiveCell_RClick run first for any click. Only a right button then
        ' either sorts by the header column and opens the search, or opens the context menu at the
        ' cursor.
        Call SpreadSort(sender, e)
        Call SetActiveCell_RClick(sender, e)    '그리드 오른쪽버튼 클릭

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader Then
                With sprList.Sheets(0)
                    .SortRows(e.Column, True, False)
                    Call SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
                End With
            Else
                Me.ctms.Show(System.Windows.Forms.Cursor.Position)
            End If
        End If

    End Sub

    ''' <summary>
    ''' When IsBlocked_Spread reports a block selection, each row selected in the active column is
    ''' added with its per-row messages suppressed. Otherwise only the active row is added, and its
    ''' messages are shown.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        With sprList.Sheets(0)
            If IsBlocked_Spread(sprList, 0) Then
                For k As Integer = 0 To .RowCount - 1
                    If .IsSelected(k, .ActiveColumnIndex) Then
                        Call oneChartAdd(k, True)
                    End If
                Next
            Else
                Call oneChartAdd(.ActiveRowIndex)
            End If
        End With
    End Sub

    Private Sub sprInitial_CellClick(sender As Object, e As CellClickEventArgs) Handles sprInitial.CellClick

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader Then
                With sprInitial.Sheets(0)
                    .SortRows(e.Column, True, False)
                    Call SprSearchShow(sprInitial, sprInitial.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
                End With
            End If
        End If
    End Sub

    ''' <summary>
    ''' Context-menu counterpart of the double-click, with the same rules for choosing which rows to
    ''' add.
    ''' </summary>
    Private Sub 환자추가_Click(sender As Object, e As EventArgs) Handles 환자추가.Click

        With sprList.Sheets(0)
            If IsBlocked_Spread(sprList, 0) Then
                For k As Integer = 0 To .RowCount - 1
                    If .IsSelected(k, .ActiveColumnIndex) Then
                        Call oneChartAdd(k, True)
                    End If
                Next
            Else
                Call oneChartAdd(.ActiveRowIndex)
            End If
        End With

    End Sub

    ''' <summary>
    ''' The left grid is filled before the right grid. Both are rebuilt from the database each time.
    ''' </summary>
    Private Sub listLoad()
        Call ibwonList()
        Call initialList()
    End Sub

    ''' <summary>
    ''' Escapes a string so it can sit inside a single-quoted MySQL literal. Nothing becomes an
    ''' empty string, so the concatenation never fails. Numeric values are concatenated into the SQL
    ''' without going through this function.
    ''' </summary>
    Private Function SqlEsc(ByVal Value As String) As String
        If Value Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(Value)
    End Function

    Private Sub ibwonList()
        Dim SqlStr As String
        Dim DtTable As DataTable
        Dim ibR As ibwonRecord
        Dim Row As Integer
        ' Dates are stored as fixed-width yyyyMMdd strings, so the string comparisons in the query
        ' follow calendar order.
        Dim YMD As String = Format(dtpYmd.Value, "yyyyMMdd")

        sprList.Sheets(0).RowCount = 0

        SqlStr = " SELECT it_auto, it_chart, it_ibymd, it_teymd, it_suname, it_bscode, it_sex, it_birthday FROM it "
        SqlStr += ControlChars.CrLf & " WHERE it_ibymd <= '" & YMD & "' "
        ' A patient with it_gubun '2' is kept only if it_teymd is on or after the chosen date. For
        ' example, one discharged the day before that date is left out, and one discharged on that
        ' date is listed.
        SqlStr += ControlChars.CrLf & " AND ( it_gubun <> '2' OR ( it_gubun = '2' AND it_teymd >= '" & YMD & "' ) ) "
        SqlStr += ControlChars.CrLf & " ORDER BY it_chart ASC, it_ibymd ASC "

        DtTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        With sprList.Sheets(0)
            .RowCount = DtTable.Rows.Count
            Row = 0

            For Each DtRow As DataRow In DtTable.Rows
                ibR = New ibwonRecord
                ibR.itAuto = DtRow("it_auto")
                ibR.Chart = Trim(DtRow("it_chart") & "")
                ibR.Ibymd = Trim(DtRow("it_ibymd") & "")
                ibR.TeYmd = Trim(DtRow("it_teymd") & "")
                ibR.Suname = Trim(DtRow("it_suname") & "")
                ibR.bsCode = Trim(DtRow("it_bscode") & "")
                ibR.Sex = Trim(DtRow("it_sex") & "")
                ' Age is the numeric value of the first three characters returned by AgeCalculate
                ' for the chosen date.
                ibR.Age = Val(Strings.Left(AgeCalculate(YMD, Trim(DtRow("it_birthday") & "")), 3))
                ' Runs one snbatch query for each listed patient. A True result blocks re-adding
                ' the patient in oneChartAdd and turns the row text blue.
                ibR.oCheck = batchInitialExist(ibR.Chart)

                ' The tag keeps the whole record so that oneChartAdd can build a new snbRecord
                ' from the row.
                .Cells(Row, 0).Tag = ibR
                .Cells(Row, .Columns("차트번호").Index).Value = ibR.Chart
                .Cells(Row, .Columns("수진자명").Index).Value = ibR.Suname
                .Cells(Row, .Columns("성").Index).Value = ibR.Sex
                .Cells(Row, .Columns("나이").Index).Value = ibR.Age
                ' Format on the numeric value inserts dashes into the eight digits. An empty date
                ' would show as 0000-00-00, which is why the discharge date is tested for an empty
                ' value first.
                .Cells(Row, .Columns("입원일자").Index).Value = Format(Val(ibR.Ibymd), "0000-00-00")
                .Cells(Row, .Columns("병실").Index).Value = BscodeStr(ibR.bsCode)
                .Cells(Row, .Columns("퇴원일자").Index).Value = IIf(ibR.TeYmd = "", "", Format(Val(ibR.TeYmd), "0000-00-00"))
                .Cells(Row, .Columns("Auto").Index).Value = ibR.itAuto

                If ibR.oCheck = True Then
                    .Cells(Row, 0, Row, .ColumnCount - 1).ForeColor = Color.Blue
                End If


                ' Today is formatted as yyyyMMdd. When several colours apply, the later one wins, so
                ' a future admission overrides the others.
                If ibR.Ibymd = Format(Today, "yyyyMMdd") Then
                    .Rows(Row).BackColor = Color.FromArgb(135, 214, 153)
                End If

                If ibR.TeYmd = Format(Today, "yyyyMMdd") Then
                    .Rows(Row).BackColor = Color.FromArgb(223, 202, 145)
                End If

                ' These colours compare with the system date, not with dtpYmd. Because the query
                ' keeps only it_ibymd on or before the chosen date, the future-admission colour
                ' appears only when dtpYmd is later than today.
                If ibR.Ibymd <> "" And ibR.Ibymd > Format(Today, "yyyyMMdd") Then
                    .Rows(Row).BackColor = Color.FromArgb(252, 232, 184)
                End If

                Row += 1
            Next

        End With

    End Sub

    ''' <summary>
    ''' Uses the same three conditions as initialList but no vendor filter. A patient shown in blue
    ''' therefore has a record in the right grid only if that record's vendor passes the current
    ''' filter.
    ''' </summary>
    Private Function batchInitialExist(ByVal Chart As String) As Boolean
        Dim SqlStr As String
        Dim DtTable As DataTable

        SqlStr = " SELECT * FROM snbatch "
        SqlStr += " WHERE snb_initial = '1' "
        SqlStr += " AND snb_chart = '" & SqlEsc(Chart) & "' "
        SqlStr += " AND snb_dc <> '1' "
        SqlStr += " AND snb_carecheck <> '2' "

        DtTable = My_SELECT(myCon, SqlStr, "care")

        If DtTable.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub initialList()
        ' Combo items read as "code | name", so the first four characters are the vendor code.
        ' Blank or "0000" applies no vendor filter. With chkUnkonwn checked, "9999" rows are shown
        ' as well as the selected vendor's rows.
        Dim Vender As String = Strings.Left(Trim(cmbVender.Text), 4)
        Dim UnknownChk As Boolean = chkUnkonwn.Checked
        Dim SqlStr As String
        Dim DtTable As DataTable

        sprInitial.Sheets(0).RowCount = 0

        SqlStr = " SELECT * FROM snbatch "
        SqlStr += " WHERE snb_initial = '1' "
        SqlStr += " AND snb_dc <> '1' "
        SqlStr += " AND snb_carecheck <> '2' "

        If Vender <> "" And Vender <> "0000" Then
            If UnknownChk = True Then
                SqlStr += " AND snb_vender in ( '" & SqlEsc(Vender) & "', '9999' ) "
            Else
                SqlStr += " AND snb_vender = '" & SqlEsc(Vender) & "' "
            End If
        End If

        SqlStr += " ORDER BY snb_ymd DESC, snb_chart ASC, snb_ibymd ASC "

        DtTable = My_SELECT(myCon, SqlStr, "care")

        ' An empty result leaves the grid cleared by the earlier RowCount reset.
        If DtTable.Rows.Count = 0 Then
            DtTable = Nothing
            Exit Sub
        End If

        For Each DtRow As DataRow In DtTable.Rows
            initialSpreadAdd(snbReadFromRs(DtRow))

        Next

        DtTable = Nothing
    End Sub

    ''' <summary>
    ''' Appends one record as a new row, with the record itself stored in the tag of the row's first
    ''' cell. Both initialList and oneChartAdd call it.
    ''' </summary>
    Private Sub initialSpreadAdd(ByVal snbR As snbRecord)
        Dim Row As Integer

        With sprInitial.Sheets(0)
            ' The new row goes right after the last row that holds data, so repeated calls fill
            ' the grid in order.
            Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            .RowCount = Row + 1

            .Cells(Row, 0).Tag = snbR
            .Cells(Row, .Columns("차트번호").Index).Value = snbR.Chart
            .Cells(Row, .Columns("수진자명").Index).Value = snbR.Suname
            .Cells(Row, .Columns("성").Index).Value = snbR.Sex
            .Cells(Row, .Columns("나이").Index).Value = snbR.Age
            .Cells(Row, .Columns("입원일자").Index).Value = Format(Val(snbR.Ibymd), "0000-00-00")
            .Cells(Row, .Columns("등록일자").Index).Value = Format(Val(snbR.Ymd), "0000-00-00")

            ' The "#,###" format turns 0 into an empty string, so zero amounts appear as blank
            ' cells.
            .Cells(Row, .Columns("간병비").Index).Value = Format(snbR.careKumak, "#,###")
            .Cells(Row, .Columns("기저귀").Index).Value = Format(snbR.daiperKumak, "#,###")
            .Cells(Row, .Columns("기타금액").Index).Value = Format(snbR.etcKumak, "#,###")

            Dim Fymd As String = Format(Val(snbR.Fymd), "0000-00-00")
            .Cells(Row, .Columns("시작일자").Index).Value = Fymd
            ' An empty end date leaves the cell empty instead of showing 0000-00-00.
            .Cells(Row, .Columns("종료일자").Index).Value = IIf(snbR.Lymd = "", Nothing, Format(Val(snbR.Lymd), "0000-00-00"))

            .Cells(Row, .Columns("itAuto").Index).Value = snbR.itAuto
            .Cells(Row, .Columns("사업").Index).Value = snbR.Saup
            .Cells(Row, .Columns("외/입").Index).Value = snbR.Weibgu
            .Cells(Row, .Columns("유형").Index).Value = snbR.Yuhyung
            .Cells(Row, .Columns("진찰").Index).Value = snbR.Jinchal
            .Cells(Row, .Columns("마감일자").Index).Value = snbR.calDay
            .Cells(Row, .Columns("수납일자").Index).Value = snbR.snDay
            .Cells(Row, .Columns("병실").Index).Value = BscodeStr(snbR.bsCode)
            .Cells(Row, .Columns("snbAuto").Index).Value = snbR.Auto
            .Cells(Row, .Columns("일수").Index).Value = snbR.Ilsu

            ' The registered-value columns are filled only for records with a positive Auto. Rows
            ' just added by oneChartAdd leave them blank.
            If snbR.Auto > 0 Then
                .Cells(Row, .Columns("케어체크").Index).Value = snbR.careCheck
                .Cells(Row, .Columns("수납일자(등록)").Index).Value = Format(Val(snbR.Ymd), "0000-00-00")
                .Cells(Row, .Columns("간병비(등록)").Index).Value = Format(snbR.careKumak, "#,###")
                .Cells(Row, .Columns("기저귀(등록)").Index).Value = Format(snbR.daiperKumak, "#,###")
                .Cells(Row, .Columns("기타금액(등록)").Index).Value = Format(snbR.etcKumak, "#,###")
                .Cells(Row, .Columns("간병비미납금액").Index).Value = Format(snbR.careRest, "#,###")
                .Cells(Row, .Columns("기저귀미납금액").Index).Value = Format(snbR.daiperRest, "#,###")
                .Cells(Row, .Columns("기타미납금액").Index).Value = Format(snbR.etcRest, "#,###")
            End If


            .Cells(Row, .Columns("종별").Index).Value = snbR.Jongbl
            .Cells(Row, .Columns("해당월").Index).Value = Format(Val(snbR.Ym), "0000-00")
            .Cells(Row, .Columns("거래처").Index).Value = snbR.Vender
            ' SelectVenNM runs one query for each row, except for "9999", which needs no query.
            .Cells(Row, .Columns("거래처명").Index).Value = SelectVenNM(snbR.Vender)

        End With

    End Sub

    ''' <summary>
    ''' Walks every row of the right grid. Unchanged rows and rows with no amounts are skipped. The
    ''' first invalid row shows a message and stops the loop, but rows before it have already been
    ''' written by snbTableAdd.
    ''' </summary>
    Private Sub initialSave()
        Dim snbR As snbRecord
        Dim notInsert As Boolean
        Dim Save As Boolean = False
        Dim ReVender As String = Strings.Left(Trim(cmbVender.Text), 4)


        With sprInitial.Sheets(0)

            If .RowCount = 0 Then
                Msg("초기 미납금 환자가 없습니다.", MessageBoxButtons.OK, 1, "")
            End If

            For i As Integer = 0 To .RowCount - 1

                snbR = spreadToRecord(i, notInsert)

                If notInsert = False Then
                    Save = True

                    ' Val drops any non-digit tail, so a blank date becomes 0 and formats to
                    ' 0000-00-00. IsDate rejects that value, so a missing start or end date stops
                    ' the save here.
                    If IsDate(Format(Val(snbR.Fymd), "0000-00-00")) = False Then
                        Msg(i + 1 & "줄 " & snbR.Suname & "님의 시작일자를 잘 못 입력하였습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    If IsDate(Format(Val(snbR.Lymd), "0000-00-00")) = False Then
                        Msg(i + 1 & "줄 " & snbR.Suname & "님의 종료일자를 잘 못 입력하였습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    ' Because the dates are yyyyMMdd strings, these string comparisons follow
                    ' calendar order. The start and end dates must be on or after admission, and
                    ' the start date must not be after the end date.
                    If Trim(snbR.Fymd) < Trim(snbR.Ibymd) Then
                        Msg(i + 1 & "줄 " & snbR.Suname & "님의 시작일자가 입원일자보다 작습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    If Trim(snbR.Lymd) < Trim(snbR.Ibymd) Then
                        Msg(i + 1 & "줄 " & snbR.Suname & "님의 종료일자가 입원일자보다 작습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    If Trim(snbR.Fymd) > Trim(snbR.Lymd) Then
                        Msg(i + 1 & "줄 " & snbR.Suname & "님의 시작일자가 종료일자보다 작습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    ' The month and the day count are recomputed from the edited dates. For
                    ' example, a start on the 1st and an end on the 3rd of one month give a
                    ' DateDiff of 2, so Ilsu is 3 because both days are counted.
                    snbR.Ym = Strings.Left(snbR.Lymd, 6)
                    snbR.Ilsu = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
                    Call snbTableAdd(snbR)
                End If
            Next

            If Save = True Then
                Call Popup("저장 되었습니다.", Me, 2000)
            Else
                Call Popup("변경된 사항이 없습니다.", Me, 2000)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Builds the record to save from a grid row. The amounts, dates and vendor come from the
    ''' cells, and the other fields come from the tag record. notInsert is set to True when the row
    ''' should be skipped.
    ''' </summary>
    Private Function spreadToRecord(ByVal Row As Integer, ByRef notInsert As Boolean) As snbRecord
        Dim snbR As snbRecord = New snbRecord(True)
        Dim CrtSnb As snbRecord = New snbRecord(True)

        With sprInitial.Sheets(0)
            If Not TypeOf .Cells(Row, 0).Tag Is snbRecord Then
                Return snbR
            End If

            snbR = DirectCast(.Cells(Row, 0).Tag, snbRecord)
            CrtSnb = DirectCast(.Cells(Row, 0).Tag, snbRecord)

            snbR.careKumak = tVal(.Cells(Row, .Columns("간병비").Index).Value)
            snbR.daiperKumak = tVal(.Cells(Row, .Columns("기저귀").Index).Value)
            snbR.etcKumak = tVal(.Cells(Row, .Columns("기타금액").Index).Value)

            ' The dashes shown in the grid are removed so the dates go back to yyyyMMdd.
            snbR.Fymd = Replace(.Cells(Row, .Columns("시작일자").Index).Value, "-", "")
            snbR.Lymd = Replace(.Cells(Row, .Columns("종료일자").Index).Value, "-", "")

            ' Val of a blank or non-numeric careCheck is 0, so any value below 1 is stored as "0".
            If Val(snbR.careCheck) < 1 Then
                snbR.careCheck = "0"
            End If

            ' Each row saved from this form is marked with Initial "1" and Kind "1".
            snbR.Initial = "1"
            snbR.Kind = "1"
            snbR.Vender = .Cells(Row, .Columns("거래처").Index).Value
        End With

        notInsert = False

        ' A row that already has a database key is skipped when its Ymd, its three amounts and its
        ' dates all equal those of CrtSnb, which is read from the same tag.
        If snbR.Auto > 0 Then

            If Trim(snbR.Ymd) = Trim(CrtSnb.Ymd) And
                snbR.careKumak = CrtSnb.careKumak And
                snbR.daiperKumak = CrtSnb.daiperKumak And
                snbR.etcKumak = CrtSnb.etcKumak And
                Trim(snbR.Fymd) = Trim(CrtSnb.Fymd) And
                Trim(snbR.Lymd) = Trim(CrtSnb.Lymd) Then
                notInsert = True
                Return snbR
            End If

            ' careCheck is decided from the entered amounts that the rest fields are reset to
            ' below.
            Select Case Trim(snbR.careCheck)

                ' For example, with careCheck "1" and all amounts at 0, careCheck becomes "2", and
                ' since initialList excludes that value the row drops out of the grid after the
                ' save. A "2" with a nonzero total goes back to "1". Any other value becomes "2"
                ' only when the total is 0.
                Case "1"
                    If snbR.careKumak + snbR.daiperKumak + snbR.etcKumak = 0 Then
                        snbR.careCheck = "2"
                    End If

                Case "2"
                    If snbR.careKumak + snbR.daiperKumak + snbR.etcKumak <> 0 Then
                        snbR.careCheck = "1"

                    End If

                Case Else
                    If snbR.careKumak + snbR.daiperKumak + snbR.etcKumak = 0 Then
                        snbR.careCheck = "2"
                    End If

            End Select

        Else
            ' A new row is skipped when all three amounts are 0. Any nonzero amount makes it a new
            ' record with careCheck "0".
            If snbR.careKumak = 0 And snbR.daiperKumak = 0 And snbR.etcKumak = 0 Then
                notInsert = True
                Return snbR
            Else
                snbR.careCheck = "0"
            End If

        End If

        ' For example, 300,000 + 50,000 + 0 gives a careTotal of 350,000. Each rest field is set
        ' back to its full entered amount, so saving sets the unpaid balances to the new amounts.
        snbR.careTotal = snbR.careKumak + snbR.daiperKumak + snbR.etcKumak
        snbR.careRest = snbR.careKumak
        snbR.daiperRest = snbR.daiperKumak
        snbR.etcRest = snbR.etcKumak

        Return snbR
    End Function

    ''' <summary>
    ''' Writes one record to snbatch and logs the write through SnbatchLog.
    ''' </summary>
    Private Sub snbTableAdd(ByVal snbR As snbRecord)
        Dim SqlStr As String

        ' A record with a key gets an UPDATE by snb_auto that changes only the status, dates,
        ' amounts and vendor. Patient fields stay as stored, and the log entry is marked "U".
        If snbR.Auto <> 0 Then
            SqlStr = " UPDATE snbatch SET "
            SqlStr += " snb_carecheck = '" & SqlEsc(snbR.careCheck) & "', "
            SqlStr += " snb_ymd = '" & SqlEsc(snbR.Ymd) & "', "
            SqlStr += " snb_fymd = '" & SqlEsc(snbR.Fymd) & "', "
            SqlStr += " snb_lymd = '" & SqlEsc(snbR.Lymd) & "', "
            SqlStr += " snb_ym = '" & SqlEsc(snbR.Ym) & "', "
            SqlStr += " snb_ilsu = '" & snbR.Ilsu & "', "
            SqlStr += " snb_carekumak = " & snbR.careKumak & ", "
            SqlStr += " snb_daiperkumak = " & snbR.daiperKumak & ", "
            SqlStr += " snb_etckumak = " & snbR.etcKumak & ", "
            SqlStr += " snb_caretotal = " & snbR.careTotal & ", "
            SqlStr += " snb_carerest = " & snbR.careRest & ", "
            SqlStr += " snb_daiperrest = " & snbR.daiperRest & ", "
            SqlStr += " snb_etcrest = " & snbR.etcRest & ", "
            SqlStr += " snb_vender = '" & SqlEsc(snbR.Vender) & "' "
            SqlStr += " WHERE snb_auto = " & snbR.Auto & " "
            Call My_EXECUTE(myCon, SqlStr, "care")
            Call SnbatchLog(snbR, "U")

        Else
            ' MySQL REPLACE inserts the row, or first deletes any row with the same unique key,
            ' and writes every column. The log entry is marked "A".
            SqlStr = " REPLACE snbatch SET "
            SqlStr += " snb_itauto = '" & snbR.itAuto & "' "
            SqlStr += " ,snb_initial = '" & SqlEsc(snbR.Initial) & "' "
            SqlStr += " ,snb_carecheck = '" & SqlEsc(snbR.careCheck) & "' "
            SqlStr += " ,snb_saup = '" & SqlEsc(snbR.Saup) & "' "
            SqlStr += " ,snb_weibgu = '" & SqlEsc(snbR.Weibgu) & "' "
            SqlStr += " ,snb_chart = '" & SqlEsc(snbR.Chart) & "' "
            SqlStr += " ,snb_yuhyung = '" & SqlEsc(snbR.Yuhyung) & "' "
            SqlStr += " ,snb_jinchal = '" & SqlEsc(snbR.Jinchal) & "' "
            SqlStr += " ,snb_ymd = '" & SqlEsc(snbR.Ymd) & "' "
            SqlStr += " ,snb_ibymd = '" & SqlEsc(snbR.Ibymd) & "' "
            SqlStr += " ,snb_ym = '" & SqlEsc(snbR.Ym) & "' "
            SqlStr += " ,snb_fymd = '" & SqlEsc(snbR.Fymd) & "' "
            SqlStr += " ,snb_lymd = '" & SqlEsc(snbR.Lymd) & "' "
            SqlStr += " ,snb_suname = '" & SqlEsc(snbR.Suname) & "' "
            SqlStr += " ,snb_sex = '" & SqlEsc(snbR.Sex) & "' "
            SqlStr += " ,snb_age = '" & SqlEsc(snbR.Age) & "' "
            SqlStr += " ,snb_bscode = '" & SqlEsc(snbR.bsCode) & "' "
            SqlStr += " ,snb_kwamok  = '" & SqlEsc(snbR.Kwamok) & "' "
            SqlStr += " ,snb_jongbl = '" & SqlEsc(snbR.Jongbl) & "' "
            SqlStr += " ,snb_ilsu = '" & snbR.Ilsu & "' "
            SqlStr += " ,snb_chamgo = '" & SqlEsc(snbR.Chamgo) & "' "
            SqlStr += " ,snb_dc = '" & SqlEsc(snbR.Dc) & "' "
            SqlStr += " ,snb_inuser = '" & SqlEsc(snbR.inUser) & "' "
            SqlStr += " ,snb_dcuser = '" & SqlEsc(snbR.dcUser) & "' "
            SqlStr += " ,snb_indate = '" & SqlEsc(snbR.inDate) & "' "
            SqlStr += " ,snb_dcdate = '" & SqlEsc(snbR.dcDate) & "' "
            SqlStr += " ,snb_kind = '" & SqlEsc(snbR.Kind) & "' "
            SqlStr += " ,snb_calday = '" & SqlEsc(snbR.calDay) & "' "
            SqlStr += " ,snb_snday = '" & SqlEsc(snbR.snDay) & "' "
            SqlStr += " ,snb_carekumak = '" & snbR.careKumak & "' "
            SqlStr += " ,snb_daiperkumak = '" & snbR.daiperKumak & "' "
            SqlStr += " ,snb_etckumak = '" & snbR.etcKumak & "' "
            SqlStr += " ,snb_caretotal = '" & snbR.careTotal & "' "
            SqlStr += " ,snb_carerest = '" & snbR.careRest & "' "
            SqlStr += " ,snb_daiperrest = '" & snbR.daiperRest & "' "
            SqlStr += " ,snb_etcrest = '" & snbR.etcRest & "' "
            SqlStr += " ,snb_guardianname = '" & SqlEsc(snbR.guardianName) & "' "
            SqlStr += " ,snb_guardiantel = '" & SqlEsc(snbR.guardianTel) & "' "
            SqlStr += " ,snb_guardianname2 = '" & SqlEsc(snbR.guardianName2) & "' "
            SqlStr += " ,snb_guardiantel2 = '" & SqlEsc(snbR.guardianTel2) & "' "
            SqlStr += " ,snb_basecarekumak = '" & snbR.baseCareKumak & "' "
            SqlStr += " ,snb_basecaredaykumak  = '" & snbR.baseCareDayKumak & "' "
            SqlStr += " ,snb_basedaiperkumak  = '" & snbR.baseDaiperKumak & "' "
            SqlStr += " ,snb_basedaiperdaykumak  = '" & snbR.baseDaiperDayKumak & "' "
            SqlStr += " ,snb_baseetckumak  = '" & snbR.baseEtcKumak & "' "
            SqlStr += " ,snb_baseetcdaykumak  = '" & snbR.baseEtcDayKumak & "' "
            SqlStr += " ,snb_etc1  = '" & SqlEsc(snbR.Etc1) & "' "
            SqlStr += " ,snb_etc2  = '" & SqlEsc(snbR.Etc2) & "' "
            SqlStr += " ,snb_etc3  = '" & SqlEsc(snbR.Etc3) & "' "
            SqlStr += " ,snb_etc4  = '" & SqlEsc(snbR.Etc4) & "' "
            SqlStr += " ,snb_etc5  = '" & SqlEsc(snbR.Etc5) & "' "
            SqlStr += " ,snb_etc6  = '" & SqlEsc(snbR.Etc6) & "' "
            SqlStr += " ,snb_etc7  = '" & SqlEsc(snbR.Etc7) & "' "
            SqlStr += " ,snb_etc8  = '" & SqlEsc(snbR.Etc8) & "' "
            SqlStr += " ,snb_etc9  = '" & SqlEsc(snbR.Etc9) & "' "
            SqlStr += " ,snb_etc10  = '" & SqlEsc(snbR.Etc10) & "' "
            SqlStr += " ,snb_vender = '" & SqlEsc(snbR.Vender) & "' "

            Call My_EXECUTE(myCon, SqlStr, "care")
            Call SnbatchLog(snbR, "A")

            If snbR.Auto = 0 Then
                ' The new key is looked up by chart, admission date, start and end dates, and
                ' type.
                snbR.Auto = snbAutoSeek(snbR.Chart, snbR.Ibymd, snbR.Fymd, snbR.Lymd, snbR.Yuhyung)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Turns one left-grid patient into a new record in the right grid. Nothing is written until
    ''' Save. With NotMsg True, messages sent through ShowMsg are suppressed, but the vendor message
    ''' below is always shown.
    ''' </summary>
    Private Sub oneChartAdd(ByVal Row As Integer, Optional ByVal NotMsg As Boolean = False)
        Dim YMD As String = Format(dtpYmd.Value, "yyyyMMdd")
        Dim ShowMsg = Sub(MsgStr As String)
                          If Not NotMsg Then
                              Msg(MsgStr, MessageBoxButtons.OK, 1, "")
                          End If
                      End Sub

        If sprList.Sheets(0).RowCount = 0 Then
            Exit Sub
        End If

        With sprList.Sheets(0)
            Dim ibR As ibwonRecord
            Dim snbR As snbRecord = New snbRecord(True)

            If TypeOf .Cells(Row, 0).Tag Is ibwonRecord Then
                ibR = DirectCast(.Cells(Row, 0).Tag, ibwonRecord)

                ' oCheck means the patient already has a matching initial record in the database.
                If ibR.oCheck = True Then
                    ShowMsg(Row + 1 & "번째 줄 " & ibR.Suname & "님은 이미 추가된 환자입니다.!!")
                    Exit Sub
                End If

                snbR.Chart = ibR.Chart
                snbR.Suname = ibR.Suname
                snbR.Sex = ibR.Sex
                snbR.Age = ibR.Age
                snbR.Ibymd = ibR.Ibymd
                snbR.bsCode = ibR.bsCode
                snbR.itAuto = ibR.itAuto
                snbR.Teymd = ibR.TeYmd

                ' Patients whose itAuto is 0 are passed over without a message.
                If snbR.itAuto <> 0 Then

                    ' Prevents the same chart from appearing twice in the right grid.
                    If SpreadExist(snbR.Chart) = True Then
                        ShowMsg(Row + 1 & "번째 줄 " & snbR.Suname & "님은 이미 추가된 환자입니다.!!")
                        Exit Sub
                    End If

                    ' The admission date must not be later than the registration date taken from
                    ' dtpYmd.
                    If snbR.Ibymd > YMD Then
                        ShowMsg(snbR.Suname & "님의 입원일자(" & Format(Val(snbR.Ibymd), "0000년 00월 00일") & ") 가" & vbCrLf & " 등록일자(" & Format(Val(YMD), "0000년 00월 00일") & ")보다 더 큽니다.!!" & vbCrLf & vbCrLf & "입원일자(" & Format(snbR.Ibymd, "0000년 00월 00일") & ") 이후로 입력하셔야합니다.!!")
                        Exit Sub
                    End If

                    ' A specific vendor must be selected. Blank, "0000" and "9999" are refused.
                    If Strings.Left(Trim(cmbVender.Text), 4) = "" Or Strings.Left(Trim(cmbVender.Text), 4) = "0000" Or Strings.Left(Trim(cmbVender.Text), 4) = "9999" Then
                        Msg("거래처를 선태해야 초기 미납금을등록 하실 수 있습니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    snbR.Initial = "1"
                    ' The default period runs from admission to the registration date. If the
                    ' patient was discharged earlier than that date, it ends on the discharge date
                    ' instead.
                    snbR.Fymd = snbR.Ibymd
                    snbR.Lymd = YMD

                    If Trim(snbR.Teymd) <> "" Then
                        If Trim(snbR.Teymd) < Trim(YMD) Then
                            snbR.Lymd = snbR.Teymd
                        End If

                    End If

                    ' The patient's admission must be found by ibwonSeek, otherwise the patient is
                    ' not added. The admission date is passed in two argument positions.
                    If Not ibwonSeek(snbR.itAuto, snbR.Chart, snbR.Ibymd, snbR.Ibymd, snbR.Saup, snbR.Weibgu, snbR.Yuhyung, snbR.Jongbl) Then
                        ShowMsg(Row + 1 & "번째 줄 " & snbR.Suname & "님 입퇴원 등록을 확인하세요.!!")
                        Exit Sub
                    End If

                    snbR.Jinchal = ibwonJinchalSeek(snbR.itAuto, snbR.Chart, snbR.Ibymd, snbR.Ibymd, snbR.bsCode)
                    snbR.Ymd = YMD
                    snbR.Ym = Strings.Left(snbR.Lymd, 6)
                    snbR.Ilsu = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
                    ' Fixed defaults are set for calDay and snDay.
                    snbR.calDay = "31"
                    snbR.snDay = "10"

                    snbR.Vender = Strings.Left(Trim(cmbVender.Text), 4)

                    Call initialSpreadAdd(snbR)

                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Linear scan of the right grid's tags by chart number. Rows without an snbRecord tag are
    ''' ignored.
    ''' </summary>
    Friend Function SpreadExist(ByVal Chart As String) As Boolean
        With sprInitial.Sheets(0)
            For k As Integer = 0 To .RowCount - 1
                If TypeOf .Cells(k, 0).Tag Is snbRecord Then
                    If DirectCast(.Cells(k, 0).Tag, snbRecord).Chart = Chart Then
                        Return True
                    End If
                End If
            Next
        End With
        Return False
    End Function

    ''' <summary>
    ''' Rebuilds the vendor combo for the current user and selects an item, which reloads the right
    ''' grid through the change handler unless that handler has been detached.
    ''' </summary>
    Private Sub LoadVenCombo()
        Dim SqlStr As String = ""
        Dim DtTable As DataTable
        Dim UserTxt As String = ""

        cmbVender.Items.Clear()

        ' When mUsrR.Part is "9", the combo gets the "0000" option and every open vendor.
        ' Otherwise only the vendor matching mUsrR.Bu is offered. The "9999" item is always added.
        If mUsrR.Part = "9" Then
            cmbVender.Items.Add("0000 | 전체")
        End If
        cmbVender.Items.Add("9999 | 미등록")

        SqlStr = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If mUsrR.Part <> "9" Then
            SqlStr += " AND vender_auto = '" & SqlEsc(mUsrR.Bu) & "' "
        End If
        DtTable = My_SELECT(myCon, SqlStr, "care")

        ' With no vendor rows, the first item is selected: "0000" when Part is "9", otherwise
        ' "9999".
        If DtTable.Rows.Count = 0 Then
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each DRow As DataRow In DtTable.Rows
            cmbVender.Items.Add(Trim(DRow("vender_auto") & "") & " | " & Trim(DRow("vender_nm") & ""))
            If Trim(DRow("vender_auto") & "") = mUsrR.Bu Then
                UserTxt = Trim(DRow("vender_auto") & "") & " | " & Trim(DRow("vender_nm") & "")
            End If
        Next

        ' The user's own vendor is selected when it is listed. Otherwise the first item is
        ' selected.
        If UserTxt <> "" Then
            cmbVender.SelectedItem = UserTxt
        Else
            cmbVender.SelectedIndex = 0
        End If

        DtTable = Nothing
    End Sub

    Private Function SelectVenNM(ByVal Code As String) As String
        Dim SqlStr As String
        Dim DtTable As DataTable

        ' "9999" gets a fixed label without a query. An unknown code returns an empty string.
        If Code = "9999" Then
            Return "미등록"
        Else
            SqlStr = " SELECT vender_nm FROM vender WHERE vender_auto = '" & SqlEsc(Code) & "' "
            DtTable = My_SELECT(myCon, SqlStr, "care")

            If DtTable.Rows.Count = 0 Then
                Return ""
            Else
                SelectVenNM = Trim(DtTable.Rows(0).Item("vender_nm") & "")
                DtTable = Nothing
            End If

        End If

    End Function

    Private Sub cmbVender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVender.SelectedIndexChanged
        Call initialList()
    End Sub

    Private Sub sprInitial_Change(sender As Object, e As ChangeEventArgs) Handles sprInitial.Change
        Dim reVender As String
        Dim Vender As String = Strings.Left(Trim(cmbVender.Text), 4)

        ' An edit made without a specific vendor is undone by clearing the cell, and Save is
        ' blocked until a later edit is made with a valid vendor.
        If Vender = "" Or Vender = "0000" Or Vender = "9999" Then
            Msg("거래처를 선택해야 수정 할 수 있습니다.", MessageBoxButtons.OK, 1, "")
            sprInitial.Sheets(0).Cells(e.Row, e.Column).Value = ""
            Save = False
            Exit Sub
        Else
            Save = True
        End If

        ' A user whose Bu is "0000" assigns the combo's vendor. Any other user assigns their own
        ' Bu.
        If pUsrR.Bu = "0000" Then
            reVender = Vender
        Else
            reVender = pUsrR.Bu
        End If

        With sprInitial.Sheets(0)
            Dim snbR As snbRecord = CType(.Cells(e.Row, 0).Tag, snbRecord)

            ' Only rows still marked 미등록 (9999) get a new vendor code. The vendor name is
            ' refreshed together with the code.
            If snbR.Vender = "9999" Then
                .Cells(e.Row, .Columns("거래처").Index).Value = reVender
                .Cells(e.Row, .Columns("거래처명").Index).Value = SelectVenNM(reVender)
            End If

        End With

    End Sub

    Private Sub chkUnkonwn_CheckedChanged(sender As Object, e As EventArgs) Handles chkUnkonwn.CheckedChanged
        Call initialList()
    End Sub

    ''' <summary>
    ''' The vendor list is rebuilt each time the combo gets focus. The previous selection is kept
    ''' when it is still listed, and the right grid is reloaded only when the selection changes.
    ''' </summary>
    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter
        Dim PrevText As String = cmbVender.Text
        ' The handler is detached so that the selections made while the combo is rebuilt do not
        ' each reload the grid. It is reattached before the final comparison.
        RemoveHandler cmbVender.SelectedIndexChanged, AddressOf cmbVender_SelectedIndexChanged
        Call LoadVenCombo()
        If cmbVender.Items.Contains(PrevText) Then
            cmbVender.SelectedItem = PrevText
        End If
        AddHandler cmbVender.SelectedIndexChanged, AddressOf cmbVender_SelectedIndexChanged
        If cmbVender.Text <> PrevText Then
            Call initialList()
        End If
    End Sub

End Class
