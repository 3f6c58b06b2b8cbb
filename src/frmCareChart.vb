Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspControls.cmpControls
Imports MySql.Data.MySqlClient


''' <summary>
''' Shows and edits one patient's care-fee records for the chart number that firstSetting writes
''' into txtChart. listLoad is the hub: tab changes, sheet changes, the search button and each
''' delete all call it. It runs chartList or chartMoneyList for the two sheets of sprList, or
''' chartBatchList for the combined timeline in sprList2. Clicking a sprList row fills sprYongsu
''' with the receipt lines or deposit deductions behind it, and right-clicks open the shared ctms
''' menu showing only the items that fit the clicked grid. Cancellations set a dc flag of '1' (only
''' GbDataDelete deletes rows), and the listing queries skip flagged rows, so cancelled entries drop
''' out of the grids on the next load.
''' </summary>
Public Class frmCareChart
    ''' <summary>
    ''' Stays False until the Load event. Every handler that checks it returns early, so events
    ''' raised while New sets sheet and tab indexes do not run queries against an empty chart.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' User record supplied by the caller. gaesanCancel and the refund branch of 수납내역삭제_Click write
    ''' its ID as the dc user, while sunapCancel, depositOneCancel and sunapCancelFromMoney use
    ''' mUsrR instead.
    ''' </summary>
    Friend pUsrR As cspVarSetup.clsVarSetup.userRecord

    Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)

        ' Clears the designed rows of every grid, so nothing stale shows before firstSetting loads
        ' a chart. Sheet 0 is made active so the first listLoad takes the chartList branch.
        sprList.Sheets(0).RowCount = 0
        sprList.ActiveSheetIndex = 0
        sprList.Sheets(1).RowCount = 0

        sprList2.Sheets(0).RowCount = 0

        sprYongsu.Sheets(0).RowCount = 0
        sprYongsu.ActiveSheetIndex = 0

        tab.SelectedTabIndex = 0

    End Sub

    ''' <summary>
    ''' Sets the flag and then calls the tab handler directly. Selecting tab 0 in New happened while
    ''' the flag was False, so this call runs the first load and sets the button states.
    ''' </summary>
    Private Sub frmCareChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormLoadChk = True
        tab_SelectedTabChanged(Nothing, Nothing)
    End Sub

    Private Sub frmCareChart_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes on close, so the form cannot be shown again after it is closed.
        Me.Dispose()
    End Sub

    Private Sub frmCareChart_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all five buttons and dispatches on the Name of the control that raised
    ''' the click.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnSearch.Click, btnPrint.Click, btnPrtSet.Click, btnExit.Click, btnExcel.Click
        Dim sChart As String

        If Not FormLoadChk Then Exit Sub

        Select Case sender.name

            Case btnExit.Name

                Me.Close()

            Case btnExcel.Name

                ' Export only runs when the timeline grid has rows and a chart number is present.
                ' The chart number becomes part of the sheet title.
                If Not sprList2.Sheets(0).RowCount = 0 Then
                    sChart = Trim(txtChart.Text)
                    If Trim(sChart) = "" Then Exit Sub
                    SaveExcel("환자별 케어수납내역(" & sChart & ")", sprList2, True)
                End If


            Case btnPrtSet.Name
                ' Print setup passes True so the print dialog is shown; the plain print button
                ' prints without it.
                SpreadPrint(True)

            Case btnPrint.Name
                SpreadPrint()

            Case btnSearch.Name

                listLoad()
        End Select

    End Sub

    ''' <summary>
    ''' Clicks before loading or without a chart number do nothing. Otherwise LoadSprList decides
    ''' between the context menu and loading details.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick

        If Not FormLoadChk Then Exit Sub

        Dim Chart As String = Trim(txtChart.Text)
        If Trim(Chart) = "" Then Exit Sub

        LoadSprList(sender, e, Chart)

    End Sub

    ''' <summary>
    ''' The tab is reloaded first. Print, print setup and Excel all work on sprList2, so they are
    ''' enabled only for tab index 1 and disabled for index 0.
    ''' </summary>
    Private Sub tab_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tab.SelectedTabChanged

        If Not FormLoadChk Then Exit Sub

        listLoad()

        Select Case tab.SelectedTabIndex

            Case 0
                btnPrint.Enabled = False
                btnPrtSet.Enabled = False
                btnExcel.Enabled = False

            Case 1
                btnPrint.Enabled = True
                btnPrtSet.Enabled = True
                btnExcel.Enabled = True
        End Select


    End Sub

    ''' <summary>
    ''' listLoad picks its query from ActiveSheetIndex, so switching between the calculation sheet
    ''' and the deposit sheet must reload.
    ''' </summary>
    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged

        If Not FormLoadChk Then Exit Sub
        listLoad()
    End Sub

    ''' <summary>
    ''' Cancels the selected calculation row of sprList sheet 0. It needs delete permission. A row
    ''' whose Tag is not an snbRecord leaves Auto at 0 and the handler returns. The cancel is
    ''' refused while any live receipt line still points at the row.
    ''' </summary>
    Private Sub 계산내역삭제_Click(sender As Object, e As EventArgs) Handles 계산내역삭제.Click

        If Not UserLevelChk("delete") Then
            LevelMsg()
            Exit Sub
        End If

        With sprList.Sheets(0)

            Dim snbR As New snbRecord

            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbRecord Then
                snbR = .Cells(.ActiveRowIndex, 0).Tag
            End If

            If snbR.Auto = 0 Then Exit Sub

            If snblExistSeek(snbR.Auto) Then
                Msg(" 계산내역을 취소할 수 없습니다.!!" & vbCrLf & " 수납된 금액이 존재합니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            '계산내역삭제
            gaesanCancel(snbR.Auto)

            ' The detail grid showed lines of the cancelled row, so it is emptied before the lists
            ' reload.
            sprYongsu.ActiveSheet.RowCount = 0
            listLoad()
        End With

    End Sub

    ''' <summary>
    ''' Entry point for the caller. It fills the header boxes and loads the lists; sex and age share
    ''' one box, so "F" and "72" display as "F/72".
    ''' </summary>
    Friend Sub firstSetting(Chart As String, Suname As String, Sex As String, Age As String)

        txtChart.Text = Chart
        txtSuname.Text = Suname
        txtSex.Text = Sex & "/" & Age

        If Trim(snbFirstDateSeek(Chart)) = "" Then
            Format(Date.Now, "yyyyMMdd")
        End If

        listLoad()

    End Sub

    ''' <summary>
    ''' Turns Nothing into an empty string and escapes it for MySQL. Text values are embedded in
    ''' quoted literals through this; numeric keys elsewhere are concatenated directly.
    ''' </summary>
    Private Function SqlEscape(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Returns the earliest snb_fymd among the chart's live batch rows. MIN over no rows still
    ''' yields one row holding NULL, which IFNULL turns into "", so a chart with no batches also
    ''' returns "". This query passes WSREC.DBDir as the database argument instead of "care".
    ''' </summary>
    Private Function snbFirstDateSeek(Chart As String) As String

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT IFNULL(MIN(snb_fymd), '') AS firstdate FROM snbatch "
        sSql += " WHERE snb_chart = '" & SqlEscape(Chart) & "' "
        sSql += " AND snb_dc <> '1' "

        dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            snbFirstDateSeek = ""
            Exit Function
        End If

        snbFirstDateSeek = Trim(dt.Rows(0)("firstdate") & "")
        dt = Nothing

    End Function

    ''' <summary>
    ''' Reloads whatever the current tab and sheet show. It does nothing until a chart number is
    ''' present.
    ''' </summary>
    Private Sub listLoad()

        Dim Chart As String = Trim(txtChart.Text)
        If Trim(Chart) = "" Then Exit Sub

        Dim i As Integer

        ' The timeline and detail grids are emptied before the branch runs, so a branch that finds
        ' no rows leaves them blank, not stale.
        sprList2.Sheets(0).RowCount = 0

        For i = 0 To sprYongsu.Sheets.Count - 1
            sprYongsu.Sheets(0).RowCount = 0
        Next

        ' Chooses by the selected tab's caption, not its index: "내역" loads sprList by its active
        ' sheet, "리스트" builds the timeline, and any other caption loads nothing.
        Select Case tab.SelectedTab.Text

            Case "내역"

                Select Case sprList.ActiveSheetIndex

                    Case 1
                        Call chartMoneyList(Chart)
                    Case Else
                        Call chartList(Chart)
                End Select

            Case "리스트"

                Call chartBatchList(Chart)

        End Select


    End Sub

    ''' <summary>
    ''' Fills sprList sheet 1 with the chart's section '0', kind '2' money rows, newest first. It
    ''' joins cs2002.it on snbm_itauto to show the admission date. Both tables carry schema
    ''' prefixes, so "" is passed as the database.
    ''' </summary>
    Private Sub chartMoneyList(Chart As String)

        Dim sSql As String
        Dim dt As DataTable

        sprList.Sheets(1).RowCount = 0

        sSql = " SELECT snbm_ymd, snbm_kind, snbm_depositkumak, snbm_depositrest, snbm_snblauto, snbm_auto, it_ibymd FROM care.snbatchmoney, cs2002.it "
        sSql += " WHERE snbm_itauto = it_auto "
        sSql += " AND snbm_chart = '" & SqlEscape(Chart) & "' "
        sSql += " AND snbm_section = '0' "
        sSql += " AND snbm_kind = '2' "
        sSql += " AND snbm_dc <> '1' "
        sSql += " ORDER BY snbm_ymd DESC, it_ibymd DESC "

        dt = My_SELECT(myCon, sSql, "")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With sprList.Sheets(1)

            .RowCount = dt.Rows.Count

            Dim cRow As Integer
            Dim snbmR As snbmRecord
            Dim ITaddIbymd As String

            For Each dr As DataRow In dt.Rows

                snbmR = snbmReadFromRs(dr)
                ITaddIbymd = Trim(dr("it_ibymd") & "")

                ' The record rides in the column-0 Tag so LoadSprList and 보증선납금삭제_Click can read
                ' it back without another query.
                .Cells(cRow, 0).Tag = snbmR

                ' Stored dates are digit strings; Val makes them numbers and the mask inserts
                ' dashes, so "12345678" becomes "1234-56-78".
                .Cells(cRow, .Columns("수납일자").Index).Value = Format(Val(snbmR.Ymd), "0000-00-00")
                .Cells(cRow, .Columns("입원일자").Index).Value = Format(Val(ITaddIbymd), "0000-00-00")
                .Cells(cRow, .Columns("구분").Index).Value = "선납"
                ' With the "#,###" mask, 1234567 shows as "1,234,567" and zero shows as an empty
                ' cell.
                .Cells(cRow, .Columns("발생금액").Index).Value = Format(snbmR.depositKumak, "#,###")
                .Cells(cRow, .Columns("남은금액").Index).Value = Format(snbmR.depositRest, "#,###")

                ' Check '2' colours columns 0 to 3 red and '1' colours them blue. Any other value
                ' keeps the default colour.
                Select Case Trim(snbmR.Check)
                    Case "2"
                        .Cells(cRow, 0, cRow, 3).ForeColor = Color.Red
                    Case "1"
                        .Cells(cRow, 0, cRow, 3).ForeColor = Color.Blue
                End Select

                cRow += 1
            Next

        End With

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Fills sprList sheet 0 with live batch rows that have a positive care, diaper or other
    ''' amount. The sort puts the newest admission and month first, days ascending within a month,
    ''' and rows with snb_initial '1' before '0' on the same day.
    ''' </summary>
    Private Sub chartList(Chart As String)

        Dim sSql As String
        Dim dt As DataTable

        sprList.Sheets(0).RowCount = 0

        sSql = " SELECT * FROM snbatch "
        sSql += " WHERE snb_chart = '" & SqlEscape(Chart) & "' "
        sSql += " AND ( snb_carekumak > 0 OR snb_daiperkumak > 0 OR snb_etckumak > 0 )"
        sSql += " AND snb_dc <> '1' "
        sSql += " ORDER BY snb_ibymd DESC, snb_ym DESC, snb_ymd ASC, snb_initial DESC "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With sprList.Sheets(0)

            .RowCount = dt.Rows.Count

            Dim cRow As Integer
            Dim snbR As snbRecord

            For Each dr As DataRow In dt.Rows

                snbR = snbReadFromRs(dr)

                .Cells(cRow, 0).Tag = snbR

                .Cells(cRow, .Columns("해당월").Index).Value = Format(Val(snbR.Ym), "0000-00")
                .Cells(cRow, .Columns("입원일자").Index).Value = Format(Val(snbR.Ibymd), "0000-00-00")
                .Cells(cRow, .Columns("시작일자").Index).Value = Format(Val(snbR.Fymd), "0000-00-00")
                .Cells(cRow, .Columns("종료일자").Index).Value = Format(Val(snbR.Lymd), "0000-00-00")
                .Cells(cRow, .Columns("수납종류").Index).Value = baseKindNameSeek(snbR.Kind)
                .Cells(cRow, .Columns("수납종류").Index).ForeColor = Color.Blue
                ' The unpaid column is the sum of the three remaining amounts; for example, 50000
                ' + 20000 + 0 shows "70,000".
                .Cells(cRow, .Columns("미납금액(케어)").Index).Value = Format(snbR.careRest + snbR.daiperRest + snbR.etcRest, "#,###")
                .Cells(cRow, .Columns("간병비").Index).Value = Format(snbR.careKumak, "#,###")
                .Cells(cRow, .Columns("기저귀").Index).Value = Format(snbR.daiperKumak, "#,###")
                .Cells(cRow, .Columns("기타").Index).Value = Format(snbR.etcKumak, "#,###")

                Select Case Trim(snbR.careCheck)
                    Case "2"

                        .Cells(cRow, 0, cRow, 3).ForeColor = Color.Red

                    Case "1"

                        .Cells(cRow, 0, cRow, 3).ForeColor = Color.Blue
                End Select

                ' Rows flagged as initial get a lavender background over columns 0 to 3 so they
                ' stand out from regular batch rows.
                If Trim(snbR.Initial) = "1" Then
                    .Cells(cRow, 0, cRow, 3).BackColor = Color.FromArgb(232, 217, 253)
                End If

                cRow += 1
            Next
        End With

        dt = Nothing

    End Sub

    ''' <summary>
    ''' Builds a date-ordered timeline in sprList2 that mixes batch rows, their receipt lines and
    ''' deposit payments. sRow starts at -1, and every writer increments it before writing, so the
    ''' first row is 0. sSymd carries the end of the last deposit window, so each deposit is listed
    ''' once.
    ''' </summary>
    Private Sub chartBatchList(Chart As String)

        Dim sSql As String
        Dim dt As DataTable
        Dim sRow As Integer = -1

        Dim sSymd As String = ""

        sprList2.Sheets(0).RowCount = 0

        sSql = " SELECT * FROM snbatch "
        sSql += " WHERE snb_chart = '" & SqlEscape(Chart) & "' "
        sSql += " AND snb_dc <> '1' "
        sSql += " ORDER BY snb_ibymd ASC, snb_ym ASC, snb_ymd ASC, snb_initial DESC "

        dt = My_SELECT(myCon, sSql, "care")
        ' With no batches, deposits up to today are listed (mode 0), then mode 2 with today as the
        ' lower bound lists anything dated later.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            snbmBatchList(sRow, Chart, 0, Format(Date.Now, "yyyyMMdd"))
            snbmBatchList(sRow, Chart, 2, "", Format(Date.Now, "yyyyMMdd"))
            Exit Sub
        End If

        ' Deposits on or before the first batch's snb_ymd come first, and sSymd becomes that date.
        ' Inside the loop the first batch therefore asks for the empty window after that date and
        ' up to it, and later batches list the deposits between the previous batch's date and
        ' their own.
        snbmBatchList(sRow, Chart, 0, Trim(dt.Rows(0)("snb_ymd") & ""), sSymd)

        With sprList2.Sheets(0)

            Dim snbR As snbRecord
            Dim careNow As Double
            Dim depositNow As Double

            For Each dr As DataRow In dt.Rows

                snbR = snbReadFromRs(dr)

                sRow += 1

                .RowCount = sRow + 1

                .Cells(sRow, .Columns("입원일자").Index).Value = Format(Val(snbR.Ibymd), "0000-00-00")
                .Cells(sRow, .Columns("병실").Index).Value = BscodeStr(snbR.bsCode)
                .Cells(sRow, .Columns("해당년월").Index).Value = Format(Val(snbR.Ym), "0000-00")
                .Cells(sRow, .Columns("납부형태").Index).Value = baseKindNameSeek(snbR.Kind)

                .Cells(sRow, .Columns("납부형태").Index).ForeColor = Color.Blue

                .Cells(sRow, .Columns("간병비(약정)").Index).Value = Format(snbR.baseCareKumak, "#,###")
                .Cells(sRow, .Columns("기저귀(약정)").Index).Value = Format(snbR.baseDaiperKumak, "#,###")
                .Cells(sRow, .Columns("기타(약정)").Index).Value = Format(snbR.baseEtcKumak, "#,###")

                .Cells(sRow, .Columns("시작일자(대상)").Index).Value = Format(Val(snbR.Fymd), "0000-00-00")
                .Cells(sRow, .Columns("종료일자(대상)").Index).Value = Format(Val(snbR.Lymd), "0000-00-00")

                .Cells(sRow, .Columns("간병비(대상)").Index).Value = Format(snbR.careKumak, "#,###")
                .Cells(sRow, .Columns("기저귀(대상)").Index).Value = Format(snbR.daiperKumak, "#,###")
                .Cells(sRow, .Columns("기타(대상)").Index).Value = Format(snbR.etcKumak, "#,###")
                .Cells(sRow, .Columns("참고사항(대상)").Index).Value = Trim(snbR.Chamgo)

                ' The current care and deposit columns show the figures these helpers give for the
                ' batch row's snb_ymd.
                restKumakSeek(Chart, careNow, snbR.Ymd, 1, True, 0, 0, "")
                depositRestSeek("0", Chart, 0, snbR.Ymd, True)
                depositNow = depositRestSeek("2", Chart, 0, snbR.Ymd, True)

                .Cells(sRow, .Columns("선납금액(현재)").Index).Value = Format(depositNow, "#,###")
                .Cells(sRow, .Columns("케어금액(현재)").Index).Value = Format(careNow, "#,###")

                ' Receipt columns start on the batch's own row and may spill into new rows; sRow
                ' comes back pointing at the last row written.
                snBatchListSeek(snbR, sRow)

                ' Deposits dated after the previous window and up to this batch's date follow this
                ' batch and its receipt lines.
                Call snbmBatchList(sRow, snbR.Chart, 1, snbR.Ymd, sSymd)

            Next

        End With

        dt = Nothing

        ' A final open-ended window lists deposits dated after the last batch.
        Call snbmBatchList(sRow, Chart, 2, "", sSymd)

    End Sub

    ''' <summary>
    ''' Appends deposit payments (section '0', kind '2') to sprList2 after Row and advances Row by
    ''' reference. nIndex 1 takes dates after Symd up to Ymd, 2 takes dates after Symd, and any
    ''' other value takes dates up to Ymd. The dates are compared as yyyyMMdd text.
    ''' </summary>
    Private Sub snbmBatchList(ByRef Row As Integer, Chart As String, nIndex As Integer, Ymd As String, Optional ByRef Symd As String = "")

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchmoney "
        sSql += " WHERE snbm_chart = '" & SqlEscape(Chart) & "' "
        sSql += " AND snbm_section = '0' "
        sSql += " AND snbm_kind = '2' "

        Select Case nIndex
            Case 1
                sSql += " AND snbm_ymd > '" & SqlEscape(Symd) & "' "
                sSql += " AND snbm_ymd <= '" & SqlEscape(Ymd) & "' "
            Case 2
                sSql += " AND snbm_ymd > '" & SqlEscape(Symd) & "' "
            Case Else
                sSql += " AND snbm_ymd <= '" & SqlEscape(Ymd) & "' "
        End Select

        sSql += " AND snbm_dc <> '1' "
        sSql += " ORDER BY snbm_ymd ASC, snbm_kind ASC "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            ' Symd moves to Ymd even when no rows are found, so the next window starts where this
            ' one ended. In mode 2 Ymd is "" and Symd ends up "".
            Symd = Ymd
            Exit Sub
        End If

        With sprList2.Sheets(0)

            Dim snbmR As snbmRecord
            Dim careNow As Double
            Dim depositNow As Double

            For Each dr As DataRow In dt.Rows

                snbmR = snbmReadFromRs(dr)

                Row += 1

                .RowCount = Row + 1

                .Cells(Row, .Columns("입금일자(보증/선납)").Index).Value = Format(Val(snbmR.Ymd), "0000-00-00")
                .Cells(Row, .Columns("선납금액").Index).Value = Format(snbmR.depositKumak, "#,###")

                restKumakSeek(Chart, careNow, snbmR.Ymd, 1, True, 0, 0, "")
                depositRestSeek("0", Chart, 0, snbmR.Ymd, True)
                depositNow = depositRestSeek("2", Chart, 0, snbmR.Ymd, True)

                .Cells(Row, .Columns("선납금액(현재)").Index).Value = Format(depositNow, "#,###")
                .Cells(Row, .Columns("케어금액(현재)").Index).Value = Format(careNow, "#,###")

            Next

        End With

        dt = Nothing

        Symd = Ymd

    End Sub

    ''' <summary>
    ''' Writes a batch's live section '1' receipt lines into the receipt columns of sprList2 in seq
    ''' order.
    ''' </summary>
    Private Sub snBatchListSeek(snbR As snbRecord, ByRef sRow As Integer)

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchlist "
        sSql += " WHERE snbl_snbauto = " & snbR.Auto & " "
        sSql += "AND snbl_section = '1' "
        sSql += " AND snbl_dc <> '1' "
        sSql += " ORDER BY snbl_section ASC, snbl_seq ASC "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        Dim snblR As snblRecord
        Dim TotalRest As Double
        ' Starting one row back means the first receipt line shares the batch's row. The grid
        ' grows only when a line passes the current end.
        Dim Row As Integer = sRow - 1

        For Each dr As DataRow In dt.Rows

            snblR = snblReadFromDR(dr, False)

            With sprList2.Sheets(0)

                TotalRest = snblR.careRest + snblR.daiperRest + snblR.etcRest

                Row += 1

                If Row >= .RowCount Then .RowCount = Row + 1

                .Cells(Row, .Columns("수납일자(케어)").Index).Value = Format(Val(snblR.Snymd), "0000-00-00")
                .Cells(Row, .Columns("간병비(케어)").Index).Value = Format(snblR.careKumak, "#,###")
                .Cells(Row, .Columns("기저귀(케어)").Index).Value = Format(snblR.daiperKumak, "#,###")
                .Cells(Row, .Columns("기타(케어)").Index).Value = Format(snblR.etcKumak, "#,###")
                .Cells(Row, .Columns("미납금액(케어)").Index).Value = Format(TotalRest, "#,###")
                .Cells(Row, .Columns("선납차감액(케어)").Index).Value = Format(snblR.depositKumak, "#,###")

            End With

        Next

        dt = Nothing

        ' When no lines are found the early exit leaves sRow unchanged.
        sRow = Row

    End Sub

    ''' <summary>
    ''' Reverses one receipt line. The paid and discount amounts of each category go back into the
    ''' batch's remaining amounts, the batch row is rewritten and logged, the deposit deductions are
    ''' restored, and then the line is marked dc. The line must be read before the flag is set,
    ''' because snblReadFromAuto skips flagged rows.
    ''' </summary>
    Friend Sub sunapCancel(snblAuto As Double)

        Dim snbR As snbRecord
        Dim snblR As snblRecord

        Dim sSql As String

        ' A missing or already cancelled line stops here with a message, before anything is
        ' written.
        If Not snblReadFromAuto(snblR, snblAuto) Then
            Msg(" 수납내역이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Not snbReadFromAuto(snbR, snblR.snbAuto) Then
            Msg(" 계산내역이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With snbR
            .careRest = .careRest + snblR.careKumak + snblR.careDcKumak
            .daiperRest = .daiperRest + snblR.daiperKumak + snblR.daiperDcKumak
            .etcRest = .etcRest + snblR.etcKumak + snblR.etcDcKumak

            ' careCheck is '0' when the restored remainders equal careTotal again and '1'
            ' otherwise. For example, with a total of 300000 and remainders of 200000 + 0 + 0, the
            ' value is '1'.
            If .careTotal = .careRest + .daiperRest + .etcRest Then
                .careCheck = "0"
            Else
                .careCheck = "1"
            End If
        End With


        '계산내역 업데이트

        sSql = " UPDATE snbatch SET "
        sSql += " snb_carerest = " & snbR.careRest & ", "
        sSql += " snb_daiperrest = " & snbR.daiperRest & ", "
        sSql += " snb_etcrest = " & snbR.etcRest & ", "
        sSql += " snb_carecheck = '" & snbR.careCheck & "' "
        sSql += " WHERE snb_auto = " & snbR.Auto & " "

        My_EXECUTE(myCon, sSql, "care")

        SnbatchLog(snbR, "U")

        '선납금 액션
        If snblR.depositKumak > 0 Then depositCancel(snbR.Chart, snblR.Auto)

        sSql = " UPDATE snbatchlist SET "
        sSql += " snbl_dc = '1', "
        sSql += " snbl_dcuser = '" & SqlEscape(mUsrR.ID) & "', "
        sSql += " snbl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        sSql += " WHERE snbl_auto = " & snblAuto

        My_EXECUTE(myCon, sSql, "care")

    End Sub

    ''' <summary>
    ''' snblR is reset to a fresh record first, so a failed lookup returns a blank record as well as
    ''' False. Only live lines are found.
    ''' </summary>
    Private Function snblReadFromAuto(ByRef snblR As snblRecord, snblAuto As Double) As Boolean

        snblR = New snblRecord(True)

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchlist "
        sSql += " WHERE snbl_auto = " & snblAuto & " "
        sSql += " AND snbl_dc <> '1' "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            snblReadFromAuto = False
        Else
            snblReadFromAuto = True
            snblR = snblReadFromDR(dt.Rows(0), False)
        End If

        dt = Nothing

    End Function

    ''' <summary>
    ''' Finds the chart's live section '1', kind '2' deduction rows tied to the receipt line and
    ''' restores each one separately.
    ''' </summary>
    Private Sub depositCancel(Chart As String, snblAuto As Integer)

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchmoney "
        sSql += " WHERE snbm_section = '1' "
        sSql += " AND snbm_kind = '2' "
        sSql += " AND snbm_chart = '" & SqlEscape(Chart) & "' "
        sSql += " AND snbm_snblauto = " & snblAuto & " "
        sSql += " AND snbm_dc <> '1' "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        Dim snbmR As snbmRecord

        For Each dr As DataRow In dt.Rows

            snbmR = snbmReadFromRs(dr)

            depositOneCancel(snbmR)

        Next

        dt = Nothing

    End Sub

    ''' <summary>
    ''' osnbmR is a deduction row; its snbmAuto names the section '0' deposit it drew from. That
    ''' deposit's remainder grows by the deduction and Check is recomputed. For example, a deposit
    ''' of 500000 with 200000 left and a 100000 deduction goes to 300000 and Check '1'. Check
    ''' becomes '0' only when the deposit is fully restored.
    ''' </summary>
    Private Sub depositOneCancel(osnbmR As snbmRecord)

        Dim snbmR As snbmRecord
        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchmoney "
        sSql += " WHERE snbm_section = '0' "
        sSql += " AND snbm_kind = '2' "
        sSql += " AND snbm_auto = " & osnbmR.snbmAuto & " "
        sSql += " AND snbm_dc <> '1' "

        dt = My_SELECT(myCon, sSql, "care")
        ' If the source deposit is missing or cancelled, the method returns without flagging the
        ' deduction.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        snbmR = snbmReadFromRs(dt.Rows(0))

        dt = Nothing

        snbmR.depositRest += osnbmR.depositKumak

        If snbmR.depositKumak = snbmR.depositRest Then
            snbmR.Check = "0"
        Else
            snbmR.Check = "1"
        End If

        sSql = " UPDATE snbatchmoney SET "
        sSql += " snbm_depositrest = " & snbmR.depositRest & ", "
        sSql += " snbm_check = '" & snbmR.Check & "' "
        ' This update targets the deposit row itself; the dc update below targets the deduction
        ' row.
        sSql += " WHERE snbm_auto = " & snbmR.Auto & " "

        My_EXECUTE(myCon, sSql, "care")

        sSql = " UPDATE snbatchmoney SET "
        sSql += " snbm_dc = '1', "
        sSql += " snbm_dcuser = '" & SqlEscape(mUsrR.ID) & "', "
        sSql += " snbm_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        sSql += " WHERE snbm_auto = " & osnbmR.Auto

        My_EXECUTE(myCon, sSql, "care")

    End Sub

    ''' <summary>
    ''' Cancels every live snbatchlist line of receipt csAuto through sunapCancel, then the receipt
    ''' through GbDataDelete.
    ''' </summary>
    Friend Sub ReceiptCancel(csAuto As Integer)
        Dim dT As New DataTable
        ' The receipt key is bound as a parameter. The table name carries the care schema because
        ' this command does not go through the database argument of My_SELECT.
        Using Cmd As New MySqlCommand(" SELECT snbl_auto FROM care.snbatchlist WHERE snbl_csauto = @auto AND snbl_dc <> '1' ", myCon)
            Cmd.Parameters.AddWithValue("@auto", csAuto)
            Using Da As New MySqlDataAdapter(Cmd)
                Da.Fill(dT)
            End Using
        End Using
        For Each dR As DataRow In dT.Rows
            ' Cancelling each line through sunapCancel restores the batch remainders and deposit
            ' deductions before the receipt records are removed.
            sunapCancel(dR("snbl_auto"))
        Next
        GbDataDelete(csAuto)
    End Sub

    ''' <summary>
    ''' Removes the caresunap row and the tongjangcare rows tied to this key. Each log call runs
    ''' before its DELETE so the log can still read the row.
    ''' </summary>
    Friend Sub GbDataDelete(gbAuto As Integer)

        Dim sSql As String


        '보호자부담금 내역
        CareSunapLog(gbAuto, "D")

        sSql = " DELETE FROM caresunap WHERE cs_auto = " & gbAuto
        My_EXECUTE(myCon, sSql, "care")


        '장기요양감면금 내역

        TongJangCareLog(gbAuto, "D")

        sSql = " DELETE FROM tongjangcare WHERE tj_gbauto = " & gbAuto
        My_EXECUTE(myCon, sSql, "care")


    End Sub

    ''' <summary>
    ''' Prints sprList2 in landscape with a FarPoint header. In the header codes, /c, /l and /r
    ''' align the text, /n breaks the line, /fn, /fz and /fb set the font, and /p and /pc insert the
    ''' page number and page count. Nothing happens when the timeline is empty.
    ''' </summary>
    Private Sub SpreadPrint(Optional ShowOption As Boolean = False)

        If Not sprList2.Sheets(0).RowCount = 0 Then

            Dim fnt10b As String = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            Dim fnt9 As String = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

            Dim sTitle As String
            Dim sSubTitle As String

            Dim sTitleStr As String = "환자별 케어수납내역"
            Dim sChart As String = Trim(txtChart.Text)
            Dim sSuname As String = Trim(txtSuname.Text)

            With sprList2.Sheets(0).PrintInfo
                .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
                .ShowBorder = True
                .ShowGrid = True
                .ShowColor = False
                .ShowShadows = False
                .UseMax = True
                .PrintType = FarPoint.Win.Spread.PrintType.All

                .Margin.Left = 10
                .Margin.Right = 10
                .Margin.Top = 20
                .Margin.Bottom = 20

                sTitle = "/c" & fnt10b & sTitleStr & "/n /n"
                sSubTitle = "/l" & fnt9 & "출력일자 : " & Format(Date.Now, "yyyy-MM-dd") _
                                            & "/c" & fnt9 & "차트번호 : " & sChart & "           수진자명 : " & sSuname _
                                            & "/r" & fnt9 & "Page: " _
                                            & "/p///pc/n"

                .Header = sTitle & sSubTitle

                ' True comes only from the print setup button, which lets the user adjust settings
                ' before printing.
                .ShowPrintDialog = ShowOption

                sprList2.SafePrint(Me.sprList2, 0)

            End With
        End If

    End Sub

    ''' <summary>
    ''' A right-click selects the cell and opens ctms with only the delete item that matches the
    ''' active sheet, without loading anything. A left-click loads the details of the clicked row,
    ''' chosen by the record type stored for that sheet.
    ''' </summary>
    Private Sub LoadSprList(sender As Object, e As CellClickEventArgs, Chart As String)

        With sprList.ActiveSheet

            If .RowCount = 0 Then Exit Sub

            If e.Button = Windows.Forms.MouseButtons.Right Then
                SetActiveCell_RClick(sender, e)
                Select Case sprList.ActiveSheetIndex
                    Case 0
                        계산내역삭제.Visible = True
                        보증선납금삭제.Visible = False
                        수납내역삭제.Visible = False
                        비고내역수정.Visible = False
                    Case 1

                        계산내역삭제.Visible = False
                        보증선납금삭제.Visible = True
                        수납내역삭제.Visible = False
                        비고내역수정.Visible = False
                End Select

                ctms.Show(System.Windows.Forms.Cursor.Position)
                Exit Sub
            End If

            Select Case sprList.ActiveSheetIndex

                Case 0
                    '발생내역

                    Dim snbR As snbRecord = .Cells(e.Row, 0).Tag

                    ' An Auto of 0 means the clicked row has no stored record, so nothing is
                    ' loaded.
                    If snbR.Auto = 0 Then Exit Sub

                    chartSunapList(Chart, snbR.Auto)

                Case 1

                    '선납금

                    Dim snbmR As snbmRecord = .Cells(e.Row, 0).Tag

                    If snbmR.Auto = 0 Then Exit Sub

                    chartSunapMoneyList(Chart, snbmR.Auto)

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Lists a batch's live receipt lines in sprYongsu, newest first. A line can take up to three
    ''' grid rows, one each for care, diaper and other, when that category's amount plus discounts
    ''' is positive. Only the first row of a line carries the Tag. For example, a line with care and
    ''' diaper amounts writes care on its row and moves to a new row for diaper.
    ''' </summary>
    Private Sub chartSunapList(Chart As String, snbAuto As Double)

        Dim sSql As String
        Dim dt As DataTable

        sprYongsu.Sheets(0).RowCount = 0

        sSql = " SELECT * FROM snbatchlist "
        sSql += " WHERE snbl_snbauto = " & snbAuto & " "
        sSql += " AND snbl_section = '1' "
        sSql += " AND snbl_dc <> '1' "
        sSql += " ORDER BY snbl_snymd DESC, snbl_seq DESC "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        Dim snblR As snblRecord
        Dim Row As Integer
        Dim chkSnAuto As Integer = 0
        Dim bgColor As Color = Color.White

        With sprYongsu.Sheets(0)

            .RowCount = dt.Rows.Count

            For Each dr As DataRow In dt.Rows

                snblR = snblReadFromDR(dr, False)
                ' The background flips between white and light green whenever snAuto changes, so
                ' lines from one receipt share a colour. The zero test also makes the first line
                ' start a group, and that group is green.
                If chkSnAuto = 0 Or Not chkSnAuto = snblR.snAuto Then
                    bgColor = IIf(bgColor = Color.White, Color.FromArgb(225, 255, 225), Color.White)
                    .Cells(Row, 0, Row, .ColumnCount - 1).BackColor = bgColor
                    chkSnAuto = snblR.snAuto
                End If

                .Cells(Row, 0).Tag = snblR
                .Cells(Row, .Columns("snAuto").Index).Value = snblR.snAuto

                .Cells(Row, .Columns("구분").Index).Value = "케어"
                .Cells(Row, .Columns("수납일자").Index).Value = Format(Val(snblR.Snymd), "0000-00-00")
                .Cells(Row, .Columns("수납구분").Index).Value = sunapGubunNameSeek(snblR.Sunapgu)
                .Cells(Row, .Columns("선납차감금액").Index).Value = Format(snblR.depositKumak, "#,###")
                .Cells(Row, .Columns("선납남은금액").Index).Value = Format((snblR.depositRest), "#,###")

                .Cells(Row, .Columns("사용자").Index).Value = snblR.inUser

                Dim fBln As Boolean = False

                If snblR.careKumak + snblR.careDcKumak + snblR.careSDcKumak > 0 Then

                    .Cells(Row, .Columns("적요").Index).Value = "간병비"
                    .Cells(Row, .Columns("현금금액").Index).Value = Format(snblR.careCashKumak, "#,###")
                    .Cells(Row, .Columns("카드금액").Index).Value = Format(snblR.careCardKumak, "#,###")
                    .Cells(Row, .Columns("할인금액").Index).Value = Format(snblR.careDcKumak + snblR.careSDcKumak, "#,###")
                    .Cells(Row, .Columns("미납금액").Index).Value = Format(snblR.careRest, "#,###")

                    fBln = True

                End If


                If snblR.daiperKumak + snblR.daiperDcKumak + snblR.daiperSDcKumak > 0 Then

                    ' fBln records that a category already filled the current row, so the next
                    ' category opens a new row and grows RowCount by one.
                    If fBln Then
                        Row += 1
                        .RowCount += 1
                    End If

                    .Cells(Row, 0, Row, .ColumnCount - 1).BackColor = bgColor

                    .Cells(Row, .Columns("적요").Index).Value = "기저귀"
                    .Cells(Row, .Columns("현금금액").Index).Value = Format(snblR.daiperCashKumak, "#,###")
                    .Cells(Row, .Columns("카드금액").Index).Value = Format(snblR.daiperCardKumak, "#,###")
                    .Cells(Row, .Columns("할인금액").Index).Value = Format(snblR.daiperDcKumak + snblR.daiperSDcKumak, "#,###")
                    .Cells(Row, .Columns("미납금액").Index).Value = Format(snblR.daiperRest, "#,###")

                    fBln = True

                End If

                If snblR.etcKumak + snblR.etcDcKumak + snblR.etcSDcKumak > 0 Then

                    If fBln Then
                        Row += 1
                        .RowCount += 1
                    End If

                    .Cells(Row, 0, Row, .ColumnCount - 1).BackColor = bgColor

                    .Cells(Row, .Columns("적요").Index).Value = "기타"
                    .Cells(Row, .Columns("현금금액").Index).Value = Format(snblR.etcCashKumak, "#,###")
                    .Cells(Row, .Columns("카드금액").Index).Value = Format(snblR.etcCardKumak, "#,###")
                    .Cells(Row, .Columns("할인금액").Index).Value = Format(snblR.etcDcKumak + snblR.etcSDcKumak, "#,###")
                    .Cells(Row, .Columns("미납금액").Index).Value = Format(snblR.etcRest, "#,###")

                End If

                ' Row advances once per line even when no category qualified, so such a line still
                ' takes one row with only the shared columns.
                Row += 1

            Next

        End With

        dt = Nothing


    End Sub

    ''' <summary>
    ''' Maps receipt-type codes "1" to "6" to their labels; surrounding spaces are ignored, and any
    ''' other code gives "".
    ''' </summary>
    Friend Function sunapGubunNameSeek(sunapGu As String) As String

        Select Case Trim(sunapGu)
            Case "1"
                sunapGubunNameSeek = "외래"
            Case "2"
                sunapGubunNameSeek = "퇴원"
            Case "3"
                sunapGubunNameSeek = "중간"
            Case "4"
                sunapGubunNameSeek = "보증금"
            Case "5"
                sunapGubunNameSeek = "환불"
            Case "6"
                sunapGubunNameSeek = "미수"
            Case Else
                sunapGubunNameSeek = ""
        End Select


    End Function

    ''' <summary>
    ''' Lists the live section '1' rows drawn from one deposit, newest first. Kind "0" shows as 보증금
    ''' and any other kind as 선납금, and kind "3" also fills the 환불 column. The snbmRecord Tags send
    ''' deletion to the refund branch of 수납내역삭제_Click.
    ''' </summary>
    Private Sub chartSunapMoneyList(Chart As String, snbmAuto As Double)

        Dim sSql As String
        Dim dt As DataTable

        sprYongsu.Sheets(0).RowCount = 0

        sSql = " SELECT snbm_kind, snbm_ymd, snbm_depositkumak, snbm_depositrest, snbm_inuser, snbm_auto, snbm_snblauto, snbm_snbmauto FROM snbatchmoney "
        sSql += " WHERE snbm_section = '1' "
        sSql += " AND snbm_snbmauto = " & snbmAuto & " "
        sSql += " AND snbm_dc <> '1'"
        sSql += " ORDER BY snbm_ymd DESC, snbm_kind ASC, snbm_seq ASC "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With sprYongsu.Sheets(0)

            Dim snbmR As snbmRecord
            Dim Row As Integer

            .RowCount = dt.Rows.Count

            For Each dr As DataRow In dt.Rows

                snbmR = snbmReadFromRs(dr)

                .Cells(Row, 0).Tag = snbmR

                .Cells(Row, .Columns("구분").Index).Value = IIf(snbmR.Kind = "0", "보증금", "선납금")
                .Cells(Row, .Columns("환불").Index).Value = If(snbmR.Kind = "3", "환불", "")
                .Cells(Row, .Columns("수납일자").Index).Value = Format(Val(snbmR.Ymd), "0000-00-00")
                .Cells(Row, .Columns("선납차감금액").Index).Value = Format(snbmR.depositKumak, "#,###")
                .Cells(Row, .Columns("선납남은금액").Index).Value = Format(snbmR.depositRest, "#,###")

                .Cells(Row, .Columns("사용자").Index).Value = snbmR.inUser

                Row += 1

            Next

        End With

        dt = Nothing

    End Sub

    ''' <summary>
    ''' True when any live receipt line still refers to the batch row. 계산내역삭제_Click uses it to
    ''' refuse cancellation.
    ''' </summary>
    Private Function snblExistSeek(snbAuto As Double) As Boolean

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT 1 FROM snbatchlist "
        sSql += " WHERE snbl_snbauto = " & snbAuto & " "
        sSql += " AND snbl_dc <> '1' "

        dt = My_SELECT(myCon, sSql, "care")

        If dt.Rows.Count = 0 Then
            snblExistSeek = False
        Else
            snblExistSeek = True
        End If

        dt = Nothing


    End Function

    ''' <summary>
    ''' Reads the batch row before setting its dc flag so SnbatchLog records the row's values.
    ''' Checking for receipt lines is left to the caller.
    ''' </summary>
    Private Sub gaesanCancel(snbAuto As Double)

        Dim snbR As snbRecord
        Dim sSql As String = " SELECT * FROM snbatch WHERE snb_auto = " & snbAuto & ""
        snbR = snbReadFromRs(My_SELECT(myCon, sSql, "care").Rows(0))

        sSql = " UPDATE snbatch SET "
        sSql += " snb_dc = '1', "
        sSql += " snb_dcuser = '" & SqlEscape(pUsrR.ID) & "', "
        sSql += " snb_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        sSql += " WHERE snb_auto = " & snbAuto & ""

        My_EXECUTE(myCon, sSql, "care")

        SnbatchLog(snbR, "U")

    End Sub

    ''' <summary>
    ''' Right-clicks on detail rows with no Tag, such as the extra category rows of chartSunapList,
    ''' open no menu. 비고내역수정 is offered only for receipt lines, not deposit rows.
    ''' </summary>
    Private Sub sprYongsu_CellClick(sender As Object, e As CellClickEventArgs) Handles sprYongsu.CellClick

        Select Case sprYongsu.ActiveSheetIndex

            Case 0

                With sprYongsu.Sheets(0)

                    If .RowCount = 0 Then Exit Sub

                    If e.Button = Windows.Forms.MouseButtons.Right Then

                        SetActiveCell_RClick(sprYongsu, e)

                        If .Cells(.ActiveRowIndex, 0).Tag Is Nothing Then
                            Exit Sub
                        End If

                        SetActiveCell_RClick(sender, e)
                        계산내역삭제.Visible = False
                        보증선납금삭제.Visible = False
                        수납내역삭제.Visible = True
                        비고내역수정.Visible = TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snblRecord
                        ctms.Show(System.Windows.Forms.Cursor.Position)
                    End If

                End With

        End Select

    End Sub

    ''' <summary>
    ''' A receipt line cancels the whole receipt it belongs to (snbl_csauto) through ReceiptCancel,
    ''' so every line of that receipt goes, not only the selected one. A deposit row is instead
    ''' treated as a refund entry.
    ''' </summary>
    Private Sub 수납내역삭제_Click(sender As Object, e As EventArgs) Handles 수납내역삭제.Click

        If Not UserLevelChk("delete") Then
            LevelMsg()
            Exit Sub
        End If

        With sprYongsu.Sheets(0)
            If .RowCount = 0 Then Exit Sub

            Dim snblR As New snblRecord

            '수납데이터 선택
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snblRecord Then
                snblR = .Cells(.ActiveRowIndex, 0).Tag
            End If

            If snblR.Auto > 0 Then

                If Msg("해당 수납내역을 지우시겠습니까? ", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

                ' Only the receipt key is read here; ReceiptCancel finds all of that receipt's
                ' lines itself.
                Dim sSql As String = " SELECT snbl_csauto FROM snbatchlist WHERE snbl_auto = " & snblR.Auto
                Dim dtCare As DataTable = My_SELECT(myCon, sSql, "care")

                '수납내역 취소
                ReceiptCancel(dtCare.Rows(0)("snbl_csauto"))

                sprYongsu.ActiveSheet.RowCount = 0
            ElseIf TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbmRecord Then
                If Msg("선납금 환불건을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

                Dim snbmR As snbmRecord = .Cells(.ActiveRowIndex, 0).Tag
                ' The first statement flags the selected row; the second adds its amount back to
                ' the deposit named by snbmAuto. MySQL applies single-table SET assignments left
                ' to right, so the CASE compares against the updated remainder. For example,
                ' 500000 total with 400000 left plus 100000 gives Check '0'.
                Dim sql As String = String.Format(" UPDATE snbatchmoney SET 
                          snbm_dc = '1'
                         ,snbm_dcuser = '{0}'
                         ,snbm_dcdate = DATE_FORMAT(now(), '%Y%m%d%H%i%s')
                          WHERE snbm_auto = {1};
                         UPDATE snbatchmoney SET 
                          snbm_depositrest = snbm_depositrest + {2}
                         ,snbm_check = CASE WHEN snbm_depositkumak = snbm_depositrest THEN '0' ELSE '1' END
                          WHERE snbm_auto = {3};", SqlEscape(pUsrR.ID), snbmR.Auto, snbmR.depositKumak, snbmR.snbmAuto)
                My_EXECUTE(myCon, sql, "care")

            End If

            Call listLoad()

        End With

    End Sub

    ''' <summary>
    ''' Collects the auto keys of section '1' lines with this snauto whose snbl_snymd begins with
    ''' the same four characters as SnYmd, sorted by snbl_snauto.
    ''' </summary>
    Private Function SnblAutoList(SnYmd As String, GbAuto As Integer) As List(Of Integer)

        Dim aList As New List(Of Integer)

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT snbl_auto FROM snbatchlist "
        sSql += " WHERE snbl_snauto = " & GbAuto
        sSql += " AND LEFT(snbl_snymd, 4) = '" & SqlEscape(Strings.Left(SnYmd, 4)) & "' "
        sSql += " AND snbl_section = '1' "
        sSql += " AND snbl_snauto <> 0 "
        sSql += " ORDER BY snbl_snauto "

        dt = My_SELECT(myCon, sSql, "care")
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                aList.Add(dr(0))
            Next
        End If

        dt = Nothing

        Return aList

    End Function

    Private Sub 비고내역수정_Click(sender As Object, e As EventArgs) Handles 비고내역수정.Click
        If Not FormLoadChk Then Exit Sub
        ' Returns when FormActing reports true for frmCareBigo.
        If FormActing("frmCareBigo", True) Then Exit Sub

        Dim snblR As snblRecord

        With Me.sprYongsu.ActiveSheet
            ' The menu item is shown only for snblRecord Tags, so the active row's Tag is read as
            ' a receipt line.
            snblR = .Cells(.ActiveRowIndex, 0).Tag
        End With

        Dim sForm As New galriVan.frmCareBigo(snblR)
        sForm.Show()

    End Sub

    ''' <summary>
    ''' Cancels the deposit row selected on sprList sheet 1 when the user has delete permission. A
    ''' row whose Tag is not an snbmRecord leaves Auto at 0 and nothing happens.
    ''' </summary>
    Private Sub 보증선납금삭제_Click(sender As Object, e As EventArgs) Handles 보증선납금삭제.Click
        If Not UserLevelChk("delete") Then
            LevelMsg()
            Exit Sub
        End If
        Dim snbmR As New snbmRecord
        With sprList.Sheets(1)
            '수납데이터 선택
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbmRecord Then
                snbmR = .Cells(.ActiveRowIndex, 0).Tag
            End If
            If snbmR.Auto <> 0 Then
                '수납내역 취소
                sunapCancelFromMoney(snbmR.Auto)
                Me.sprYongsu.ActiveSheet.RowCount = 0
                Me.listLoad()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Flags a deposit row as cancelled. Kind "2" rows are refused while any live deduction still
    ''' draws on them; other kinds skip that check. Only this row is flagged; no other row changes.
    ''' </summary>
    Private Sub sunapCancelFromMoney(snbmAuto As Double)

        Dim snbmR As New snbmRecord
        If Not snbmReadFromAuto(snbmR, snbmAuto) Then
            Msg(" 보증금/선납금액 내역이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '보증금/선납금액 금액 있을경우 체크
        If Trim(snbmR.Kind) = "2" Then
            If snbmSunapSeek(snbmR.Auto) Then
                Msg(" 해당 선납금액은 차감 내역이 존재합니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        '보증금/선납금 '수납' 데이터 삭제 = dc표시
        Dim sSql As String = " UPDATE snbatchmoney SET "
        sSql += " snbm_dc = '1', "
        sSql += " snbm_dcuser = '" & SqlEscape(mUsrR.ID) & "', "
        sSql += " snbm_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        sSql += " WHERE snbm_auto = " & snbmR.Auto

        My_EXECUTE(myCon, sSql, "care")

    End Sub

    ''' <summary>
    ''' Same pattern as snblReadFromAuto: a blank record on failure, and only live rows are found.
    ''' </summary>
    Private Function snbmReadFromAuto(ByRef snbmR As snbmRecord, snbmAuto As Double) As Boolean

        snbmR = New snbmRecord(True)

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchmoney "
        sSql += " WHERE snbm_auto = " & snbmAuto & " "
        sSql += " AND snbm_dc <> '1' "

        dt = My_SELECT(myCon, sSql, "care")

        If dt.Rows.Count = 0 Then
            snbmReadFromAuto = False
        Else
            snbmReadFromAuto = True
            snbmR = snbmReadFromRs(dt.Rows(0))
        End If

        dt = Nothing

    End Function

    ''' <summary>
    ''' True when any live section '1' row names this deposit as its source through snbm_snbmauto.
    ''' </summary>
    Private Function snbmSunapSeek(snbmAuto As Double) As Boolean

        Dim sSql As String
        Dim dt As DataTable

        sSql = " SELECT * FROM snbatchmoney "
        sSql += " WHERE snbm_snbmauto = " & snbmAuto & " "
        sSql += " AND snbm_section = '1' "
        sSql += " AND snbm_dc <> '1' "

        dt = My_SELECT(myCon, sSql, "care")

        If dt.Rows.Count = 0 Then
            snbmSunapSeek = False
        Else
            snbmSunapSeek = True
        End If

        dt = Nothing

    End Function
End Class
