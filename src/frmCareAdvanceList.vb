' Lists advance deposits and the withdrawals drawn against them in a Spread grid, with search,
' Excel export, print and exit buttons. ListLoad builds one SQL query from the date pickers, chart
' box and overlap checkbox, then writes the rows into the sheet, grouping consecutive rows by
' deposit. ChamgoSet runs a second query for each memo cell. FormLoadChk stays False until the
' first ListLoad finishes in Load, so button and grid handlers do nothing before then.
Imports galriVan.modCareList
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspVarSetup.clsVarSetup

Public Class frmCareAdvanceList
    Private PusrR As userRecord
    ''' <summary>
    ''' Set True only after the Load event's first ListLoad, and checked by every button and grid
    ''' handler.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    ''' <summary>
    ''' Empties the grid and sets both date pickers to today, so the first search covers only the
    ''' current day.
    ''' </summary>
    Sub New(ByVal usrR As userRecord)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SpreadSetCursor(Me)
        With sprList
            .Sheets(0).RowCount = 0
        End With

        dtpSymd.Value = Date.Now
        dtpEymd.Value = Date.Now

        txtChartEvent_Set(txtChart)

    End Sub
    Private Sub frmCareAdvanceList_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ListLoad()
        FormLoadChk = True
    End Sub
    Private Sub frmCareAdvanceList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub frmCareAdvanceList_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles _
        btnExit.Click, btnExcel.Click, btnSearch.Click, btnPrint.Click
        If FormLoadChk = False Then Exit Sub

        ' Dispatches on the clicked control's name; sender is late-bound, so this relies on each
        ' button having a distinct Name.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnExcel.Name
                SaveExcel("선납금액리스트", sprList, True)
            Case btnSearch.Name
                ListLoad()
            Case btnPrint.Name
                Dim ls_Date, ls_C, ls_L As String
                ls_Date = Format(Date.Now, "yyyy-MM-dd")
                ' FarPoint print-header codes: /fn is the font name, /fz the size, /c centres, /l
                ' and /r align left and right, /p prints the page number and /n starts a new line.
                ls_C = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
                ls_L = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
                Dim Header As String = "/c" & ls_C & "선납금액 리스트/n /n "
                Dim Footer As String = "/l" & ls_L & "출력일자 : " & ls_Date & "/r#Page : /p/n "
                modCareList.SpreadPrint(sprList, 0, Header, Footer, True, FarPoint.Win.Spread.PrintHeader.Hide, FarPoint.Win.Spread.PrintHeader.Hide)
        End Select
    End Sub
    Friend Sub ListLoad()
        ' Converting through the short date string drops the time of day, so the comparison and
        ' the yyyyMMdd range below are whole days.
        Dim StartDate As Date = dtpSymd.Value.ToShortDateString
        Dim EndDate As Date = dtpEymd.Value.ToShortDateString
        If StartDate > EndDate Then
            Msg("시작일자가 종료일자보다 클 수 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' The chart filter is used only when the first eight characters, trimmed, are eight
        ' digits. For example "12345678 extra" filters on 12345678, while "1234" clears the filter
        ' and lists every chart.
        Dim ChartNo As String = Trim(Microsoft.VisualBasic.Left(txtChart.Text, 8))
        If Not (ChartNo.Length = 8) Or Not (IsNumeric(ChartNo)) Then ChartNo = ""

        Dim sel_Sql As String
        Dim overlap As Boolean = chkOverLap.Checked
        Dim his_no As Integer = 0

        ' Numbers get thousands separators, so 1500000 becomes "1,500,000"; DBNull or text gives
        ' an empty cell.
        Dim AmountFormatter = Function(Value)
                                  If IsNumeric(Value) Then
                                      Return Format(CDec(Value), "#,##0")
                                  Else
                                      Return ""
                                  End If
                              End Function

        ' Val turns a yyyyMMdd string into a number that the mask reformats as yyyy-MM-dd. Empty
        ' input becomes 0, which gives "0000-00-00"; IsDate rejects that, so the cell is left
        ' blank.
        Dim DateFormatter = Function(Value)
                                If IsDate(Format(Val(Value), "0000-00-00")) Then
                                    Return Format(Val(Value), "0000-00-00")
                                Else
                                    Return ""
                                End If
                            End Function

        ' Returns an aliased derived table over care.snbatchmoney, skipping rows whose snbm_dc is
        ' '1'. Only section "0" is limited to the date range, while the chart filter applies to
        ' both sections. The values are inserted directly into the SQL text.
        Dim BuildSectionQuery = Function(Section As String, tblAlias As String, Kind As String)
                                    Dim rtnVal As String = " (SELECT * FROM care.snbatchmoney "
                                    rtnVal += String.Format(" WHERE snbm_section = '{0}' ", Section)
                                    rtnVal += " AND snbm_dc <> '1' "
                                    If Section = "0" Then
                                        rtnVal += String.Format(" AND snbm_ymd >= '{0}' AND snbm_ymd <= '{1}' ", Format(StartDate, "yyyyMMdd"), Format(EndDate, "yyyyMMdd"))
                                    End If
                                    If ChartNo <> "" Then
                                        rtnVal += String.Format(" AND snbm_chart = '{0}' ", ChartNo)
                                    End If
                                    rtnVal += String.Format(" AND snbm_kind IN ({0}) ", Kind)
                                    rtnVal += String.Format(" ) {0}", tblAlias)
                                    Return rtnVal
                                End Function

        ' A LEFT OUTER JOIN B. INNER JOIN
        sprList.Sheets(0).RowCount = 0

        ' Deposits (section 0, kind 2) are left-joined to section-1 rows that point back to them,
        ' so a deposit with no withdrawal still gives one row with NULL B columns and refundauto
        ' 0. The inner join to cs2002.it drops deposits with no matching patient row.
        sel_Sql = " SELECT it_chart, it_suname, it_sex, it_birthday, it_ibymd, it_teymd, it_bscode,"
        sel_Sql = sel_Sql + " A.snbm_auto, A.snbm_snblauto, A.snbm_ymd inymd, A.snbm_depositkumak inkumak, IFNULL(B.snbm_auto, 0) refundauto, B.snbm_ymd outymd, B.snbm_depositkumak outkumak, B.snbm_depositrest outrest FROM " _
        & BuildSectionQuery("0", "A", "'2'") _
        & " LEFT OUTER JOIN " _
        & BuildSectionQuery("1", "B", "'2', '3'") _
        & " ON A.snbm_auto = .B.snbm_snbmauto " _
        & " INNER JOIN cs2002.it " _
        & " ON A.snbm_itauto = it_auto " _
        & " ORDER BY A.snbm_ymd ASC, B.snbm_auto "

        Dim RsBM As DataTable = My_SELECT(myCon, sel_Sql, "")

        ' nsR is the next grid row to write; it starts at 0 and rises by one per result row,
        ' matching RowCount.
        Dim nsR, sbNo As Integer
        Dim his_date, sbmoneyDate, chamgo, refundchamgo As String
        If RsBM.Rows.Count > 0 Then
            With sprList.Sheets(0)
                .RowCount = RsBM.Rows.Count
                For Each Rs As DataRow In RsBM.Rows
                    chamgo = Trim(Rs.Item("it_birthday") & "")
                    sbNo = Rs.Item("snbm_auto")
                    ' Age is the numeric value of the first three characters returned by
                    ' AgeCalculate for today and the stored birthday.
                    sbmoneyDate = Val(Microsoft.VisualBasic.Left(AgeCalculate(Format(Date.Now, "yyyyMMdd"), chamgo), 3)).ToString()

                    refundchamgo = ""
                    ' Patient columns go on the first row of each deposit, or on every row when
                    ' the overlap box is checked. his_no starts at 0, so the first row always
                    ' counts as a new deposit.
                    If overlap Or sbNo <> his_no Then
                        .Cells(nsR, .Columns("차트번호").Index).Value = Trim(Rs.Item("it_chart") & "")
                        .Cells(nsR, .Columns("수진자명").Index).Value = Trim(Rs.Item("it_suname") & "")
                        .Cells(nsR, .Columns("성").Index).Value = Trim(Rs.Item("it_sex") & "")
                        .Cells(nsR, .Columns("나이").Index).Value = sbmoneyDate
                        .Cells(nsR, .Columns("입원일자").Index).Value = DateFormatter(Trim(Rs.Item("it_ibymd") & ""))
                        .Cells(nsR, .Columns("퇴원일자").Index).Value = DateFormatter(Trim(Rs.Item("it_teymd") & ""))
                        .Cells(nsR, .Columns("병실").Index).Value = Bstrim(Trim(Rs.Item("it_bscode") & ""), 0)
                    End If

                    ' Deposit date, amount and memo are written once per deposit. The grouping
                    ' only holds while a deposit's rows arrive one after another in the result.
                    If sbNo <> his_no Then
                        his_date = Trim(Rs.Item("inymd") & "")
                        Dim sbmoney As Integer = Rs.Item("snbm_snblauto")
                        .Cells(nsR, .Columns("입금일자").Index).Value = DateFormatter(his_date)
                        .Cells(nsR, .Columns("입금금액").Index).Value = AmountFormatter(Rs.Item("inkumak"))
                        .Cells(nsR, .Columns("입금비고").Index).Value = Me.ChamgoSet(sbNo)
                        .Rows(nsR).Height = .GetPreferredRowHeight(nsR)

                        his_no = sbNo
                        ' When a new deposit starts, a double line is drawn under the previous
                        ' row, which closed the last deposit.
                        If nsR > 0 Then BorderSet(sprList.Sheets(0), nsR - 1, 0, nsR - 1, .ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, Color.LightSteelBlue), False, False, False, True)
                    End If

                    ' IFNULL makes refundauto 0 when there is no withdrawal, and ChamgoSet returns
                    ' "" for 0. A non-empty refund memo replaces the deposit memo and turns the
                    ' row red.
                    refundchamgo = Me.ChamgoSet(Rs?("refundauto"))
                    If refundchamgo <> "" Then
                        .Cells(nsR, .Columns("입금비고").Index).Value = refundchamgo
                        .Rows(nsR).ForeColor = Color.Red
                    End If

                    ' With no withdrawal row, the amount out is 0 and the remaining balance equals
                    ' the deposit amount.
                    If Rs.IsNull("outymd") Then
                        .Cells(nsR, .Columns("출금일자").Index).Value = ""
                        .Cells(nsR, .Columns("출금금액").Index).Value = 0
                        .Cells(nsR, .Columns("남은금액").Index).Value = AmountFormatter(Rs.Item("inkumak"))
                    Else
                        .Cells(nsR, .Columns("출금일자").Index).Value = DateFormatter(Rs.Item("outymd"))
                        .Cells(nsR, .Columns("출금금액").Index).Value = AmountFormatter(Rs.Item("outkumak"))
                        .Cells(nsR, .Columns("남은금액").Index).Value = AmountFormatter(Rs.Item("outrest"))
                    End If

                    nsR += 1
                Next

                ' Closes the final group with the same bottom line, because the loop only draws a
                ' line when the next deposit starts.
                BorderSet(sprList.Sheets(0), .RowCount - 1, 0, .RowCount - 1, .ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, Color.LightSteelBlue), False, False, False, True)

                ' Draws a full-height pink double line on the room, deposit-memo and
                ' withdrawal-amount columns to split the grid into column blocks.
                For Each colIdx As Integer In {.Columns.Item("병실").Index,
                                               .Columns.Item("입금비고").Index,
                                               .Columns.Item("출금금액").Index}
                    BorderSet(sprList.Sheets(0), 0, colIdx, .RowCount - 1, colIdx, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, Color.HotPink), False, False, True, False)
                Next
            End With
        End If
    End Sub
    ''' <summary>
    ''' Returns the first sm_memo that matches the given snbatchmoney key. A key of 0 returns ""
    ''' without running a query, as does a query with no rows.
    ''' </summary>
    Private Function ChamgoSet(ByVal snAuto As Integer) As String
        If snAuto = 0 Then
            Return ""
        End If

        Dim rtnVal As String = " SELECT sm_memo FROM sbmoney "
        rtnVal = rtnVal + " WHERE sm_snbmauto = " & snAuto
        Dim RsChamgo As DataTable = My_SELECT(myCon, rtnVal, "care")

        If RsChamgo.Rows.Count = 0 Then
            Return ""
        End If

        Return RsChamgo.Rows(0).Item("sm_memo")
    End Function
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If FormLoadChk = False Then Exit Sub

        With sprList.Sheets(0)
            ' A right-click on a column header opens the column search, using that column's Tag,
            ' when the sheet has rows. Any header click is cancelled so the grid skips its default
            ' handling.
            If e.ColumnHeader Then
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    If .RowCount = 0 Then Exit Sub
                    SprSearchShow(sprList, 0, e.Column, Trim(.Columns(e.Column).Tag))
                End If
                e.Cancel = True
            End If
        End With
    End Sub
    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If FormLoadChk = False Then Exit Sub
        ' Header double-clicks are cancelled the same way, and double-clicks on data cells are
        ' left to the grid's default handling.
        If e.ColumnHeader Then e.Cancel = True
    End Sub
End Class
