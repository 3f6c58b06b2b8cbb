' Lists per-patient care billing base records (snbaseinfo) in a Spread grid, with search, cancel,
' Excel export and print. The constructor sets both date pickers to today and fills the vendor
' combo. Search disables the inputs and runs ListLoad, which builds SQL from the date range, the
' all-checkbox and the vendor code, then writes only the rows that pass injukSeek and ibwonSeek.
' FormLoadChk blocks button and grid handlers until Load has run. SearchCancel is shared by the
' cancel button, FormClosed and ListLoad's row loop, which polls it through Application.DoEvents.
Imports FarPoint.Win.Spread
Imports cspModComSpread
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class frmCareInformationList
    ''' <summary>
    ''' Stays False until the Load event, so clicks raised during construction do nothing;
    ''' LoadVenCombo also clears it briefly while restoring the combo text.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Set by Cancel or closing the form and reset at the start of each search; the row loop in
    ''' ListLoad checks it after each DoEvents.
    ''' </summary>
    Dim SearchCancel As Boolean

    Private PUsrR As cspVarSetup.clsVarSetup.userRecord
    Public Sub New(ByVal UsrR As cspVarSetup.clsVarSetup.userRecord)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        PUsrR = UsrR
        ' The pickers start on today, the grid starts empty, and the vendor combo is filled before
        ' the form is first shown.
        SpreadSetCursor(Me)
        dtpSymd.Value = Date.Now
        dtpEymd.Value = Date.Now

        sprList.Sheets(0).RowCount = 0
        LoadVenCombo()
    End Sub
    '폼로드
    Private Sub frmCareInformationList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        FormLoadChk = True
    End Sub

    Private Sub frmCareInformationList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        SearchCancel = True
        ' Dispose also stops the rest of a running search loop, because SearchCancel is set just
        ' before.
        Me.Dispose()
    End Sub

    Private Sub frmCareInformationList_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        lbSub.Focus()
    End Sub

    '버튼클릭 클릭이벤트
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnExcel.Click, btnCancel.Click, btnSearch.Click, btnPrint.Click

        If FormLoadChk = False Then Exit Sub
        ' Buttons are told apart by their Name through a late-bound call on sender.
        Select Case sender.name
            Case btnExit.Name   '종료
                Me.Close()
            Case btnExcel.Name  '엑셀
                SaveExcel("환자별기본정보리스트", sprList, True)
            Case btnCancel.Name '취소
                ' btnCancel stays enabled during a search, so this flag can end the ListLoad loop.
                SearchCancel = True
                sprList.Sheets(0).RowCount = 0
            Case btnSearch.Name     '조회
                ' Disabling Search keeps a second search from starting while DoEvents runs inside
                ' ListLoad.
                ControlsEnables(False)
                ListLoad()
                ControlsEnables(True)
            Case btnPrint.Name  '출력
                Dim StrPrinteDate As String = Format(Date.Now, "yyyy-MM-dd")
                Dim strFont1 As String = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
                Dim strFont2 As String = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
                ' The Spread print header codes put the title, in the larger font, on the centre
                ' line and the print date and page number on the left and right of the second
                ' line.
                Dim mStrTitle As String = "/c" & strFont1 & "환자별 기본 정보 리스트/n /n "
                Dim mStrTitle2 As String = "/l" & strFont2 & "출력일자 : " & StrPrinteDate & "/r#Page : /p/n "
                SpreadPrint(sprList, 0, mStrTitle, mStrTitle2, True, PrintHeader.Show, PrintHeader.Show)
        End Select
    End Sub


    '조회전 컨트롤 사용가능 설정
    Private Sub ControlsEnables(ByVal bool As Boolean)

        bar.Value = 0
        bar.Text = ""
        ' The progress bar is shown only while the controls are disabled.
        bar.Visible = IIf(bool, False, True)
        btnSearch.Enabled = bool
        btnExcel.Enabled = bool
        dtpSymd.Enabled = bool
        dtpEymd.Enabled = bool
    End Sub
    Private Sub ListLoad()
        Dim tmpYMD As String = Format(dtpSymd.Value, "yyyyMMdd")
        ' Combo items have the form "code | name", so the first four characters are the vendor
        ' code.
        Dim SearchVen As String = Microsoft.VisualBasic.Left(Trim(cmbVender.Text), 4)
        Dim Unknown As Boolean = chkUnkonwn.Checked


        SearchCancel = False
        sprList.Sheets(0).RowCount = 0

        '------------------------------------------------------------------------------------
        Dim User As DataTable
        Dim Sql As String

        ' Converting to a short date string and back drops the time of day, so only calendar dates
        ' are compared.
        Dim chkSymd As Date = dtpSymd.Value.ToShortDateString
        Dim chkEymd As Date = dtpEymd.Value.ToShortDateString
        If chkSymd > chkEymd Then
            Msg("검색일자를 확인하세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The "all" mode ignores the end date and the vendor: it takes records whose admission
        ' date and ch period cover the start date, where an empty ch_endymd counts as still open.
        If chkAll.Checked Then

            Sql = " SELECT * FROM snbaseinfo "
            Sql += " LEFT OUTER JOIN " & WSREC.DBDir & ".it ON sinfo_itauto = it_auto "
            Sql += " LEFT OUTER JOIN " & WSREC.DBDir & ".ich ON it_auto = ch_itauto "
            Sql += " WHERE it_ibymd <= '" & Format(chkSymd, "yyyyMMdd") & "' AND ch_startymd <= '" & Format(chkSymd, "yyyyMMdd") & "' "
            Sql += " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & Format(chkSymd, "yyyyMMdd") & "' )) "
            Sql += " AND ch_jabo < '1' AND ( sinfo_carekumak > 0 OR sinfo_daiperkumak > 0 OR sinfo_etckumak > 0 )"
            Sql += " ORDER BY sinfo_chart ASC, sinfo_ymd DESC "

        Else
            ' Otherwise a record matches when its range sinfo_ymd..sinfo_lastymd overlaps the
            ' chosen range. A record that starts before the start date and ends after the end date
            ' therefore also matches.
            Sql = " SELECT * FROM snbaseinfo "
            Sql += " WHERE sinfo_ymd <= '" & Format(chkEymd, "yyyyMMdd") & "' "
            Sql += " AND sinfo_lastymd >= '" & Format(chkSymd, "yyyyMMdd") & "' "
            Sql += " AND (sinfo_carekumak > 0 OR sinfo_daiperkumak > 0 OR sinfo_etckumak > 0 ) "

            ' An empty code or "0000" (all) adds no vendor filter. With the checkbox ticked,
            ' "9999" rows (unregistered) are added to the chosen vendor.
            If SearchVen <> "" And SearchVen <> "0000" Then
                If Unknown Then
                    Sql += " AND sinfo_vender in ( '" & MySqlHelper.EscapeString(SearchVen) & "', '9999' ) "
                Else
                    Sql += " AND sinfo_vender = '" & MySqlHelper.EscapeString(SearchVen) & "' "
                End If
            End If

            Sql += " ORDER BY sinfo_chart ASC, sinfo_ymd DESC "
        End If


        User = My_SELECT(myCon, Sql, "care")
        '--------------------------------------------------------------------------------
        If User.Rows.Count = 0 Then User = Nothing : Exit Sub

        With sprList.Sheets(0)

            ' The sheet is sized for every fetched row. Rows skipped by the lookups below leave
            ' blank rows at the end, which are trimmed after the loop.
            .RowCount = User.Rows.Count
            Dim j As Integer = 0
            Dim cnt As Integer = 0

            ' j counts every fetched row and drives the progress bar. cnt counts only the rows
            ' written and is the next grid row to fill.
            For Each dRow As DataRow In User.Rows
                ' DoEvents lets a Cancel click or a form close be handled mid-loop. On cancel the
                ' rows already written stay, and btn_Click re-enables the controls.
                Application.DoEvents()
                If SearchCancel Then
                    Msg("조회가 취소되었습니다.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                Dim sbRec As snBaseInfoRecord = baseInfoReadFromDR(dRow)

                ' A record is shown only when both lookups return True, so the grid can have fewer
                ' rows than the query returned.
                If injukSeek(sbRec.Chart, sbRec.Ymd, sbRec.Suname, sbRec.Sex, sbRec.Age) Then
                    If ibwonSeek(sbRec.itAuto, sbRec.Chart, sbRec.Ibymd, sbRec.Ymd, sbRec.Saup, sbRec.Weibgu, sbRec.Yuhyung, sbRec.Jongbl) Then
                        sbRec.Jinchal = ibwonJinchalSeek(sbRec.itAuto, sbRec.Chart, sbRec.Ibymd, sbRec.Ymd, sbRec.bsCode)
                        .Cells(cnt, .Columns("차트번호").Index).Value = Trim(sbRec.Chart)
                        .Cells(cnt, .Columns("수진자명").Index).Value = Trim(sbRec.Suname)
                        .Cells(cnt, .Columns("성").Index).Value = Trim(sbRec.Sex)
                        .Cells(cnt, .Columns("나이").Index).Value = Trim(sbRec.Age)
                        ' Val turns the yyyyMMdd text into a number, and the mask inserts dashes:
                        ' 12345678 becomes "1234-56-78".
                        .Cells(cnt, .Columns("입원일자").Index).Value = Format(Val(sbRec.Ibymd), "0000-00-00")
                        .Cells(cnt, .Columns("유형").Index).Value = yuhyungNameSeek(sbRec.Yuhyung)
                        ' The 종별 column is filled only for type "05".
                        If Trim(sbRec.Yuhyung) = "05" Then
                            .Cells(cnt, .Columns("종별").Index).Value = jongblNameSeek(sbRec.Jongbl)
                        End If
                        .Cells(cnt, .Columns("병실").Index).Value = BscodeStr(sbRec.bsCode)
                        .Cells(cnt, .Columns("적용일자").Index).Value = Format(Val(sbRec.Ymd), "0000-00-00")
                        .Cells(cnt, .Columns("종료일자").Index).Value = Format(Val(sbRec.lastYmd), "0000-00-00")
                        .Cells(cnt, .Columns("수납종류").Index).Value = sbRec.Kind & " " & baseKindNameSeek(sbRec.Kind)
                        .Cells(cnt, .Columns("마감구분").Index).Value = sbRec.calMethod & " " & baseMethodNameSeek(sbRec.calMethod)
                        .Cells(cnt, .Columns("마감일자").Index).Value = sbRec.calDay
                        .Cells(cnt, .Columns("수납일자").Index).Value = sbRec.snDay
                        ' "#,###" adds thousands separators (1234567 becomes "1,234,567"), and a
                        ' zero amount becomes an empty cell.
                        .Cells(cnt, .Columns("간병비(월)").Index).Value = Format(sbRec.careKumak, "#,###")
                        .Cells(cnt, .Columns("기저귀(월)").Index).Value = Format(sbRec.daiperKumak, "#,###")
                        .Cells(cnt, .Columns("기타(월)").Index).Value = Format(sbRec.etcKumak, "#,###")
                        .Cells(cnt, .Columns("간병비(일당)").Index).Value = Format(sbRec.careDayKumak, "#,###")
                        .Cells(cnt, .Columns("기저귀(일당)").Index).Value = Format(sbRec.daiperDayKumak, "#,###")
                        .Cells(cnt, .Columns("기타(일당)").Index).Value = Format(sbRec.etcDayKumak, "#,###")
                        ' With "###" a zero rate also shows as an empty cell.
                        .Cells(cnt, .Columns("간병비(할인율)").Index).Value = Format(sbRec.dcCarePer, "###")
                        .Cells(cnt, .Columns("기저귀(할인율)").Index).Value = Format(sbRec.dcDaiperPer, "###")
                        .Cells(cnt, .Columns("기타(할인율)").Index).Value = Format(sbRec.dcEtcPer, "###")
                        .Cells(cnt, .Columns("이름(주보호자)").Index).Value = sbRec.guardianName
                        .Cells(cnt, .Columns("연락처(주보호자)").Index).Value = sbRec.guardianTel
                        .Cells(cnt, .Columns("이름(부보호자)").Index).Value = sbRec.guardianName2
                        .Cells(cnt, .Columns("연락처(부보호자)").Index).Value = sbRec.guardianTel2
                        .Cells(cnt, .Columns("참고사항").Index).Value = sbRec.Chamgo
                        ' LoadVenNM runs one query for each written row.
                        .Cells(cnt, .Columns("거래처").Index).Value = LoadVenNM(sbRec.Vender)
                        cnt += 1
                    End If

                End If

                '-------------------------------------------------------------------
                j += 1

                ' For example, with j = 3 of 8 rows, Int(37.5) gives 37%.
                bar.Value = Int(j / User.Rows.Count * 100)
                bar.Text = bar.Value & "%"
            Next

            ' Cuts the blank rows left by skipped records, keeping up to the last row that holds
            ' data.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            bar.Value = 0
            j = 0
            ' A second pass sets each row's height to fit its content and reports its own
            ' progress.
            For j = 0 To .RowCount - 1
                .Rows(j).Height = .GetPreferredRowHeight(j)
                bar.Value = Int((j + 1) / .RowCount * 100)
                bar.Text = "Height조정 중(" & bar.Value & ")%"
            Next

        End With

        User = Nothing
    End Sub


    Private Sub LoadVenCombo()
        Dim Sql As String
        ' The current code and text are saved before Clear, so the selection can be restored when
        ' the list is reloaded on Enter.
        Dim tmpCode As String = Microsoft.VisualBasic.Left(Trim(cmbVender.Text), 4)
        Dim ItemText As String = cmbVender.Text

        cmbVender.Items.Clear()

        ' Only Part "9" users get the "0000" all-vendors entry. Other users see just "9999" and
        ' their own vendor.
        If mUsrR.Part = "9" Then
            cmbVender.Items.Add("0000 | 전체")
        End If
        cmbVender.Items.Add("9999 | 미등록")

        ' Only vendors whose end date is today or later and whose vender_dc is '0' are listed.
        Sql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If mUsrR.Part <> "9" Then
            Sql += " AND vender_auto = '" & MySqlHelper.EscapeString(mUsrR.Bu & "") & "' "
        End If
        Dim User As DataTable = My_SELECT(myCon, Sql, "care")
        ' With no vendor rows, index 0 is selected: "0000" for Part "9" users, otherwise "9999".
        If User.Rows.Count = 0 Then
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If
        For Each dRow As DataRow In User.Rows
            cmbVender.Items.Add(Trim(dRow!vender_auto & "") & " | " & Trim(dRow!vender_nm & ""))
            ' The user's own vendor (mUsrR.Bu) becomes the preferred selection.
            If Trim(dRow!vender_auto & "") = mUsrR.Bu Then
                tmpCode = Trim(dRow!vender_auto & "") & " | " & Trim(dRow!vender_nm & "")
            End If
        Next
        ' When the combo was empty, the user's vendor is selected if found, otherwise the first
        ' entry.
        If Trim(ItemText) = "" Then
            If tmpCode <> "" Then
                cmbVender.SelectedItem = tmpCode
            Else
                cmbVender.SelectedIndex = 0
            End If
        Else
            ' When the combo already had text, that text is restored, with FormLoadChk cleared for
            ' the duration.
            FormLoadChk = False
            cmbVender.Text = ItemText
            FormLoadChk = True

        End If

        User = Nothing
    End Sub
    Private Function LoadVenNM(ByVal Code As String) As String
        Dim Sql As String
        ' "9999" is the unregistered entry and has no row in the vender table.
        If Code = "9999" Then Return "미등록"

        Sql = " SELECT vender_nm FROM vender WHERE vender_auto = '" & MySqlHelper.EscapeString(Code) & "' "
        Dim User As DataTable = My_SELECT(myCon, Sql, "care")
        ' A code with no vendor row shows as an empty cell.
        If User.Rows.Count = 0 Then Return ""

        Return Trim(User.Rows(0).Item("vender_nm") & "")
    End Function
    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter
        ' The list is reloaded each time the combo gets focus, so the vendor list is refreshed
        ' while LoadVenCombo keeps the current text.
        LoadVenCombo()
    End Sub

    Private Sub sprList_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick

        If FormLoadChk = False Then Exit Sub

        ' Header clicks cancel the default handling. A right-click sorts ascending by that column
        ' and opens SprSearchShow with the header text. SpreadSort still runs for every click.
        If e.ColumnHeader = True Then
            e.Cancel = True
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                With sprList.Sheets(0)
                    If .RowCount = 0 Then Exit Sub
                    .SortRows(e.Column, True, False)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
            End If
        End If

        SpreadSort(sender, e)   '스프레드 정렬

    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick

        If FormLoadChk = False Then Exit Sub
        '헤더더블클릭 컬럼정렬 막기
        If e.ColumnHeader = True Then
            ' Cancelling header double-clicks stops them from re-sorting the column.
            e.Cancel = True
        End If
    End Sub
End Class
