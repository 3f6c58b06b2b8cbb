' Builds a yearly spreadsheet of care-fee billing and arrears per patient admission from the
' care.snbatch table, with export to Excel and printing. A search re-labels the month headers and
' then runs snBatchList, which issues one query and collapses its ordered rows into one spread row
' per chart, admission date and vendor. Each group's first row pulls guardian and base data from
' snbaseinfo and arrears from the modCareList helpers. The helpers read the shared
' modCareList.VenCode, which is swapped per vendor around those calls and restored afterwards.
' SearchCancel is set by the Cancel button and by closing the form, and the row loop checks it
' once per row.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.InputMap
Imports FarPoint.Win.Spread.Design
Imports System.Data
Imports System.Data.OleDb
Imports galriVan.modVariable
Imports MySql.Data.MySqlClient
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports galriVan.modCareList

Imports VB = Microsoft.VisualBasic

Partial Public Class frmCarePaymentList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stays False until the Load event, so btn_Click ignores any click raised before the form has
    ''' finished loading.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Read once per data row in snBatchList; setting it True ends the fill after the current row
    ''' and leaves the rows already added.
    ''' </summary>
    Dim SearchCancel As Boolean = False

    Public CareCall As Boolean = False

    ''' <summary>
    ''' The month headers depend on dtpYmd, so the date is set before spreadHeaderSetting runs, and
    ''' the sheet starts with no rows.
    ''' </summary>
    Public Sub New(ByVal UsrR As cspVarSetup.clsVarSetup.userRecord)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        PUsrR = UsrR
        SpreadSetCursor(Me)

        dtpYmd.Value = Date.Now

        spreadHeaderSetting()

        sprList.Sheets(0).RowCount = 0

        LoadVenCombo()

    End Sub

    Private Sub frmCarePaymentList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    Private Sub frmCarePaymentList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SearchCancel = True

        Me.Dispose()
    End Sub

    Private Sub frmCarePaymentList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    ''' <summary>
    ''' Dispatches on the sender's Name through late binding, so every button listed in Handles
    ''' needs a matching Case.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnSearch.Click, btnExcel.Click, btnCancel.Click, btnPrint.Click
        If FormLoadChk = False Then Exit Sub

        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnCancel.Name
                ' Only blanks the sheet and raises the flag; LoadList leaves this button enabled
                ' so it can be pressed during a fill.
                SearchCancel = True
                sprList.Sheets(0).RowCount = 0
            Case btnExcel.Name  ' 엑셀저장
                SaveExcel("환자별 수납현황", sprList, True)
            Case btnSearch.Name
                LoadList()
            Case btnPrint.Name
                Dim PrintTitle As String = Format(Date.Now, "yyyy-MM-dd")
                ' These strings use the Spread print-header codes: "/c", "/l" and "/r" set
                ' alignment, "/n" starts a new line, "/p" prints the page number, and Chr(&H2F) is
                ' the "/" character.
                Dim C1 As String = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
                Dim L1 As String = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
                Dim Strings As String = Chr(&H2F) & "c" & C1 & "환자별 수납 현황 리스트" & Chr(&H2F) & "n" & " " & Chr(&H2F) & "n" & " "
                Dim Stringl As String = Chr(&H2F) & "l" & L1 & "출력일자 : " & PrintTitle & Chr(&H2F) & "r" & "#Page : " & "/p" & Chr(&H2F) & "n" & " "

                modCareList.SpreadPrint(sprList, 0, Strings, Stringl, True, PrintHeader.Show, PrintHeader.Show)
        End Select
    End Sub

    ''' <summary>
    ''' Writes the selected year and month into header row 0 of each "시작일자(대상)" column, so month 3
    ''' reads as the year, then "년03월".
    ''' </summary>
    Private Sub spreadHeaderSetting()
        Dim Yy As String = Format(dtpYmd.Value, "yyyy")

        For ii As Integer = 1 To 12 Step 1
            With sprList.Sheets(0)
                .ColumnHeader.Cells(0, .Columns("시작일자(대상)" & ii).Index).Value = Yy + "년" + Format(ii, "00월")
            End With
        Next

    End Sub

    ''' <summary>
    ''' Controls are disabled for the fill and turned back on afterwards, and this runs even when
    ''' snBatchList exits early on no data or cancel.
    ''' </summary>
    Private Sub LoadList()
        SearchCancel = False

        cmbVender.Enabled = False
        btnSearch.Enabled = False
        btnExcel.Enabled = False
        pnl.Enabled = False

        bar.Value = 0
        bar.Text = ""
        bar.Visible = True

        ' Re-labels the month headers because the year in dtpYmd may have changed since the last
        ' search.
        spreadHeaderSetting()

        snBatchList()

        bar.Visible = False
        btnSearch.Enabled = True
        btnExcel.Enabled = True
        pnl.Enabled = True
        cmbVender.Enabled = True
    End Sub

    Private Sub snBatchList()
        Dim SQL As String = ""
        Dim Yy As String = Format(dtpYmd.Value, "yyyy")
        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")

        Dim Chk2013 As Boolean = chkNotNextYear.Checked
        ' The vendor code is the first four characters of the combo text; an empty code or "0000"
        ' adds no vendor filter.
        Dim VenCode As String = Microsoft.VisualBasic.Left(Trim(cmbVender.Text), 4)
        Dim VenAdd As Boolean = chkUnkonwn.Checked
        Dim sRow As Integer = -1

        sprList.Sheets(0).RowCount = 0

        '--------------------------------------------------------------------------------
        modCareList.VenCode = VenCode

        ' With this box checked, the query joins cs2002.it with it_gubun '2' and keeps only unpaid
        ' rows (carecheck not '2' and a positive balance) from any year. Otherwise it keeps unpaid
        ' rows from earlier years plus every row of the selected year.
        If chkTewonMinap.Checked = True Then
            SQL = " SELECT * FROM cs2002.it, care.snbatch "
            SQL = SQL & " WHERE it_auto = snb_itauto "
            SQL = SQL & " AND it_gubun = '2' "
            SQL = SQL & " AND ( snb_carecheck <> '2' AND snb_carerest > 0 ) "
            SQL = SQL & " AND snb_dc <> '1' "
        Else
            SQL = " SELECT * FROM care.snbatch "
            SQL = SQL & " WHERE ((( LEFT(snb_ym, 4) < '" & Yy & "' AND ( snb_carecheck <> '2' AND snb_carerest > 0 ) )) "
            SQL = SQL & " OR LEFT(snb_ym, 4) = '" & Yy & "' ) "
            SQL = SQL & " AND snb_dc <> '1' "
        End If

        If VenCode <> "" And VenCode <> "0000" Then
            If VenAdd = True Then
                ' When chkUnkonwn is checked, rows under vendor '9999' are included as well.
                SQL = SQL & " AND snb_vender in ( '" & MySqlHelper.EscapeString(VenCode) & "', '9999' ) "
            Else
                SQL = SQL & " AND snb_vender = '" & MySqlHelper.EscapeString(VenCode) & "' "
            End If
        End If

        ' Sorting by chart, admission date and vendor keeps each group's rows next to each other.
        ' The duplCode check below relies on this to start a new spread row only when the key
        ' changes.
        SQL = SQL & " ORDER BY snb_chart ASC, snb_ibymd ASC, snb_vender ASC, snb_ymd ASC "
        Dim dt As DataTable = My_SELECT(myCon, SQL, "")
        If dt.Rows.Count = 0 Then dt = Nothing : Exit Sub

        With sprList.Sheets(0)
            Dim cnt As Integer = 0
            Dim iCount As Integer = dt.Rows.Count
            Dim duplCode As String = ""
            For Each tdr As DataRow In dt.Rows
                If SearchCancel Then
                    Msg("검색이 중지되었습니다.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                Dim snbR As snbRecord = snbReadFromRs(tdr)
                ' The group key joins chart, admission date and vendor; the first row of each new
                ' key creates the spread row, and later rows only fill month columns in that same
                ' row.
                Dim ThisCode As String = snbR.Chart + snbR.Ibymd + snbR.Vender
                If Trim(duplCode) <> Trim(ThisCode) Then
                    snbR.Teymd = teymdSeek(snbR.Chart, snbR.Ibymd)
                    baseInfoReadFromChart(snbR, Yy)

                    sRow = .RowCount
                    .RowCount += 1
                    spreadInsertFromBase(snbR, sRow)
                    ApplyBorders()

                    Dim lyRestKumak As Double
                    Dim restBiaknum2 As Double
                    Dim restKkKumak As Double
                    Dim restKkBiaknum2 As Double

                    ' Admission dates compare as yyyyMMdd strings, so an admission before the
                    ' selected year also gets the prior-year arrears. VenCode is switched to this
                    ' row's vendor for the call and then restored.
                    If Microsoft.VisualBasic.Left(snbR.Ibymd, 4) < Yy Then  ' 케어 작년치
                        Dim prevVenCode As String = modCareList.VenCode
                        modCareList.VenCode = snbR.Vender
                        lyRestKumak = restKumakSeek(snbR.Chart, restKkKumak, Yy)
                        .Cells(sRow, .Columns("케어금액(전년도미납)").Index).Value = Format(restKkKumak, "#,###")
                        modCareList.VenCode = prevVenCode
                    End If

                    Dim lastDate As String = lastDateSeek(snbR.Chart, snbR.Ibymd, snbR.Vender)
                    Dim restDate As String = restDateSeek(snbR.Chart, snbR.Ibymd, snbR.Vender)

                    ' chkNotNextYear takes arrears from restKumakSeekFromSNBL as of the selected
                    ' date. Otherwise the cutoff is the later of discharge date and last
                    ' processing date, or the following year when there is no discharge date.
                    If Chk2013 = True Then
                        restKumakSeekFromSNBL(snbR.Vender, snbR.Chart, snbR.Ibymd, Ymd, lyRestKumak, restKkKumak, restKkBiaknum2, restBiaknum2)
                    Else
                        Dim saveVenCode As String = modCareList.VenCode
                        modCareList.VenCode = snbR.Vender
                        Dim nextYear As String = Format(Val(Yy) + 1, "0000")
                        If Trim(snbR.Teymd) <> "" Then
                            ' Equal-length yyyyMMdd strings compare in date order, so the larger
                            ' of the two values wins.
                            If Trim(snbR.Teymd) < Trim(lastDate) Then
                                lyRestKumak = restKumakSeek(snbR.Chart, restKkKumak, lastDate, 3, True, restKkBiaknum2, restBiaknum2, snbR.Ibymd)
                            Else
                                lyRestKumak = restKumakSeek(snbR.Chart, restKkKumak, snbR.Teymd, 3, True, restKkBiaknum2, restBiaknum2, snbR.Ibymd)
                            End If

                        Else
                            lyRestKumak = restKumakSeek(snbR.Chart, restKkKumak, nextYear, 2, False, restKkBiaknum2, restBiaknum2)
                        End If
                        modCareList.VenCode = saveVenCode
                    End If
                    ' Val then the "0000-00-00" mask turns "12345678" into "1234-56-78"; an empty
                    ' date gives Val 0 and shows "0000-00-00".
                    .Cells(sRow, .Columns("최종전산일(현재미납)").Index).Value = Format(Val(lastDate), "0000-00-00")
                    .Cells(sRow, .Columns("미수시작일(현재미납)").Index).Value = Format(Val(restDate), "0000-00-00")


                    ' The "#,###" mask gives 1234567 as "1,234,567" and leaves a zero amount
                    ' blank. The 계 and 합계 columns below show the same three-part sum.
                    .Cells(sRow, .Columns("간병비(현재미납케어)").Index).Value = Format(restKkKumak, "#,###")
                    .Cells(sRow, .Columns("기저귀(현재미납케어)").Index).Value = Format(restKkBiaknum2, "#,###")
                    .Cells(sRow, .Columns("기타(현재미납케어)").Index).Value = Format(restBiaknum2, "#,###")
                    .Cells(sRow, .Columns("계(현재미납케어)").Index).Value = Format(restKkKumak + restKkBiaknum2 + restBiaknum2, "#,###")
                    .Cells(sRow, .Columns("합계(현재미납)").Index).Value = Format(restKkKumak + restKkBiaknum2 + restBiaknum2, "#,###")

                    .Rows(sRow).Height = .GetPreferredRowHeight(sRow)
                    BorderSet(sprList.Sheets(0), sRow, 0, sRow, .ColumnCount - 1, New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.DeepSkyBlue), False, False, False, True)

                    duplCode = Trim(ThisCode)
                End If

                ' Month columns are filled only for rows billed in the selected year, and the
                ' month is taken from characters 5 and 6 of snb_ym. A value outside 1 to 12 is
                ' skipped without writing anything.
                If Microsoft.VisualBasic.Left(snbR.Ym, 4) = Yy Then
                    Dim imonth As Integer = Val(Mid(snbR.Ym, 5, 2))
                    If imonth < 1 Or imonth > 12 Then
                    Else
                        ApplyBorders()
                        ' Writes into sRow, the row created for this group's key, so several
                        ' months of one admission share a single line.
                        .Cells(sRow, .Columns("시작일자(대상)" & imonth).Index).Value = Format(Val(snbR.Fymd), "0000-00-00")
                        .Cells(sRow, .Columns("종료일자(대상)" & imonth).Index).Value = IIf(snbR.Lymd = "", "", Format(Val(snbR.Lymd), "0000-00-00"))
                        .Cells(sRow, .Columns("간병비(대상)" & imonth).Index).Value = Format(snbR.careKumak, "#,###")
                        .Cells(sRow, .Columns("기저귀(대상)" & imonth).Index).Value = Format(snbR.daiperKumak, "#,###")
                        .Cells(sRow, .Columns("기타(대상)" & imonth).Index).Value = Format(snbR.etcKumak, "#,###")
                        .Cells(sRow, .Columns("참고사항(대상)" & imonth).Index).Value = Trim(snbR.Chamgo)
                        .Rows(sRow).Height = .GetPreferredRowHeight(sRow)

                        ' The month's unpaid total from the three rest fields is written only when
                        ' snBatchListSeek returns False.
                        If snBatchListSeek(snbR, sRow, imonth, Chk2013) = False Then
                            .Cells(sRow, .Columns("미납금액(케어)" & imonth).Index).Value = Format(snbR.careRest + snbR.daiperRest + snbR.etcRest, "#,###")
                        End If
                    End If
                End If
                cnt += 1
                ' Progress is the whole-number percent of rows handled, so 3 of 8 rows shows 37.
                bar.Value = Microsoft.VisualBasic.Int(cnt / iCount * 100)
                bar.Text = bar.Value & "%"
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Clears the guardian fields and base amounts first, so an admission with no snbaseinfo record
    ''' shows blanks and zeros. Kind is changed only when a record is found.
    ''' </summary>
    Private Sub baseInfoReadFromChart(ByRef snbR As snbRecord, ByVal Yy As String)
        snbR.guardianName = "" : snbR.guardianTel = "" : snbR.guardianName2 = "" : snbR.guardianTel2 = ""
        snbR.baseCareKumak = 0 : snbR.baseDaiperKumak = 0 : snbR.baseEtcKumak = 0 : snbR.baseChamgo = ""

        Dim SQL As String = " SELECT * FROM snbaseinfo "
        SQL = SQL & " WHERE sinfo_itauto = " & snbR.itAuto & " "
        SQL = SQL & " AND sinfo_chart = '" & snbR.Chart & "' "
        SQL = SQL & " AND sinfo_ibymd = '" & snbR.Ibymd & "' "
        ' The cutoff is the discharge date, or 31 December of the selected year when there is
        ' none. With the DESC order and LIMIT 1, this picks the latest base record on or before
        ' that day.
        If Trim(snbR.Teymd) <> "" Then
            SQL = SQL & " AND sinfo_ymd <= '" & snbR.Teymd & "' "
        Else
            SQL = SQL & " AND sinfo_ymd <= '" & Yy + "1231" & "' "
        End If
        SQL = SQL & " ORDER BY sinfo_ymd DESC "
        SQL = SQL & " LIMIT 1 "
        Dim dt As DataTable = My_SELECT(myCon, SQL, "care")
        If dt.Rows.Count = 0 Then dt = Nothing : Exit Sub

        Dim baseR As snBaseInfoRecord = baseInfoReadFromDR(dt.Rows(0))
        dt = Nothing

        snbR.guardianName = baseR.guardianName : snbR.guardianTel = baseR.guardianTel
        snbR.guardianName2 = baseR.guardianName2 : snbR.guardianTel2 = baseR.guardianTel2
        snbR.Kind = baseR.Kind
        snbR.baseCareKumak = baseR.careKumak : snbR.baseDaiperKumak = baseR.daiperKumak : snbR.baseEtcKumak = baseR.etcKumak
        snbR.baseChamgo = baseR.Chamgo
    End Sub

End Class
