' The main window's 일괄계산, 수납내역, 환자내역, 통장내역, 관리 and 서식 menus.
Imports FarPoint.Win.Spread

''' <summary>
''' The xUnit collection attribute keeps these tests from running in parallel with other tests in
''' the "program" collection, so they take turns with the one program and database they share.
''' </summary>
<Collection("program")>
Public Class MainMenuTests
    ''' <summary>
    ''' Formatting the date a month back as yyyyMM and then appending "01" always gives the first
    ''' day of last month, whatever today's day is, so each patient is admitted before any bill
    ''' month the tests use.
    ''' </summary>
    Private Shared ReadOnly Ibymd As String = Format(Today.AddMonths(-1), "yyyyMM") & "01"
    ''' <summary>
    ''' Both dates are computed once, when the class is first used, and every helper and assertion
    ''' below compares against these same strings.
    ''' </summary>
    Private Shared ReadOnly Ymd As String = Format(Today, "yyyyMMdd")

    ' A patient admitted on the first of last month, in the host tables, with an agreement of
    ' 1,500,000 care and 100,000 diapers a month closing on the last day. Returns it_auto.
    Friend Shared Function AddPatient(chart As String, name As String) As Long
        ' The database has to be started before Exec runs, and the deletes clear rows from earlier
        ' runs so that counts and the MAX lookups below see only this run's rows.
        StartDb()
        ' Each entry holds a table name followed by "WHERE" and the chart column, so appending " =
        ' 'chart'" completes the DELETE statement.
        For Each t In {"snbaseinfo WHERE sinfo_chart", "snbatch WHERE snb_chart", "snbatchlog WHERE snb_chart", "caresunap WHERE cs_chart", "tongjangcare WHERE tj_chart"}
            Exec("DELETE FROM " & t & " = '" & chart & "'")
        Next
        ' The key returned for the host patient is written as sinfo_itauto, which links the
        ' agreement to that patient and is later passed to each bill.
        Dim itAuto = AddHostPatient(chart, name, Ibymd)
        ' Each amount column is followed by its daily column: 1,500,000 for care with 50,000 a
        ' day, and 100,000 for diapers with 4,000 a day. The other amounts are 0.
        Exec("INSERT INTO snbaseinfo (sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_kind, sinfo_calday, sinfo_snday, sinfo_carekumak, sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, sinfo_chamgo) " &
             "VALUES (" & itAuto & ", '" & chart & "', '" & Ibymd & "', '" & Ibymd & "', '1', '31', '31', 1500000, 50000, 100000, 4000, 0, 0, '')")
        Return itAuto
    End Function

    ' A bill for 1,500,000 from fymd to lymd of which rest is unpaid. Returns its snb_auto.
    Private Shared Function AddBill(itAuto As Long, chart As String, name As String, fymd As String, lymd As String, rest As Double) As Long
        ' snb_ym is taken from the first six characters of fymd, so the bill's month follows its
        ' start date. snb_ymd is always today, and the total is always 1,500,000 with only the
        ' rest varying.
        Exec("INSERT INTO snbatch (snb_itauto, snb_carecheck, snb_vender, snb_chart, snb_ymd, snb_ibymd, snb_ym, snb_fymd, snb_lymd, snb_suname, snb_kind, snb_carekumak, snb_caretotal, snb_carerest) " &
             "VALUES (" & itAuto & ", '1', '9999', '" & chart & "', '" & Ymd & "', '" & Ibymd & "', '" & Strings.Left(fymd, 6) & "', '" & fymd & "', '" & lymd & "', '" & name & "', '1', 1500000, 1500000, " & rest & ")")
        ' AddPatient deleted this chart's bills, so the highest snb_auto for the chart is the row
        ' just inserted.
        Return CLng(Sql("SELECT MAX(snb_auto) FROM snbatch WHERE snb_chart = '" & chart & "'").Rows(0)(0))
    End Function

    ' A bill of this month for 1,500,000 of which 500,000 was paid in cash today (receipt 00001).
    ' Returns the bill's snb_auto.
    Private Shared Function AddBillAndReceipt(itAuto As Long, chart As String, name As String) As Long
        ' The rest is 1,000,000, which is 1,500,000 less the 500,000 receipt recorded below.
        Dim snbAuto = AddBill(itAuto, chart, name, Strings.Left(Ymd, 6) & "01", Ymd, 1000000)
        Exec("INSERT INTO caresunap (cs_ymd, cs_num, cs_time, cs_vender, cs_chart, cs_suname, cs_inkumak, cs_inuser, cs_memo) " &
             "VALUES ('" & Ymd & "', '00001', '0930', '9999', '" & chart & "', '" & name & "', 500000, 'ADMIN', '')")
        ' The receipt's own key is read back so the bill line can point at it through snbl_csauto.
        Dim csAuto = CLng(Sql("SELECT MAX(cs_auto) FROM caresunap WHERE cs_chart = '" & chart & "'").Rows(0)(0))
        ' The snbatchlist row is the link between bill and receipt. Its snbl_dc of '0' marks it
        ' live, and the cancel tests expect it to become '1'.
        Exec("INSERT INTO snbatchlist (snbl_snbauto, snbl_section, snbl_seq, snbl_snymd, snbl_carecheck, snbl_carekumak, snbl_carecashkumak, snbl_carerest, snbl_dc, snbl_csauto) " &
             "VALUES (" & snbAuto & ", '1', 1, '" & Ymd & "', '1', 500000, 500000, 1000000, '0', " & csAuto & ")")
        Return snbAuto
    End Function

    ''' <summary>
    ''' Only column 0 is ever clicked, and the active cell is set first so that handlers reading the
    ''' active row agree with the raised event's row. The button defaults to the left one.
    ''' </summary>
    Private Shared Sub Click(spread As FpSpread, row As Integer, Optional button As MouseButtons = MouseButtons.Left)
        spread.ActiveSheet.SetActiveCell(row, 0)
        Raise(spread, "CellClick", New CellClickEventArgs(spread.ActiveSheet, row, 0, 0, 0, button, False, False))
    End Sub

    ' Chooses "4 입원환자리스트" and clicks the patient's row.
    Friend Shared Sub SelectPatient(f As frmCareMain, chart As String, Optional section As Integer = 4)
        ' The section is chosen before the row is looked up, so the search runs over the list as
        ' that section fills it.
        f.cmbSection.SelectedIndex = section
        With f.sprList.ActiveSheet
            ' If no row has the chart, First throws and the test fails at this point.
            Dim row = Enumerable.Range(0, .RowCount).First(Function(r) CStr(.Cells(r, .Columns("차트번호").Index).Value) = chart)
            Click(f.sprList, row)
        End With
    End Sub

    ''' <summary>
    ''' The same patient is calculated twice in one month, and the test expects one bill and a
    ''' refusal message.
    ''' </summary>
    <Fact>
    Public Sub OneGaesanMakesTheSelectedPatientsBillForTheMonth()
        Dim itAuto = AddPatient("M8000001", "계산환자")
        Assert.True(StartProgram(Login("ADMIN", SitePassword), Upon(Of frmCareMain)(Sub(f)
                                                                                          SelectPatient(f, "M8000001")
                                                                                          ' The first click creates this month's bill from the
                                                                                          ' agreement that AddPatient wrote.
                                                                                          f.btnOneGaesan.PerformClick()
                                                                                          f.btnOneGaesan.PerformClick()
                                                                                          f.Close()
                                                                                      End Sub)))
        ' Rows with snb_dc '1' are left out, so only live bills count toward the single expected
        ' bill.
        Dim bills = Sql("SELECT * FROM snbatch WHERE snb_chart = 'M8000001' AND snb_dc <> '1'")
        Assert.Equal(1, bills.Rows.Count)
        With bills.Rows(0)
            Assert.Equal(itAuto, CLng(.Item("snb_itauto")))
            Assert.Equal("계산환자", .Item("snb_suname"))
            ' Although admission was last month, the bill covers the current month and starts on
            ' its first day.
            Assert.Equal(Strings.Left(Ymd, 6), .Item("snb_ym"))
            Assert.Equal(Strings.Left(Ymd, 6) & "01", .Item("snb_fymd"))
            ' Both amounts come straight from the agreement's monthly care and diaper columns.
            Assert.Equal(1500000.0, CDbl(.Item("snb_carekumak")))
            Assert.Equal(100000.0, CDbl(.Item("snb_daiperkumak")))
        End With
        ' The second click in the same month is refused.
        Assert.Contains(Messages, Function(m) m.Contains("해당월에 계산된 내역이 이미 존재합니다"))
    End Sub

    <Fact>
    Public Sub DaysReceiptsListedAndCancelled()
        Dim itAuto = AddPatient("M8000002", "수납환자")
        Dim snbAuto = AddBillAndReceipt(itAuto, "M8000002", "수납환자")
        Dim listed As New List(Of String)
        ' This queued Yes answers the cancel confirmation asked by btnCancel.
        Answers.Enqueue(DialogResult.Yes)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f) f.btnGB.PerformClick()),
            Upon(Of frmCareGb)(Sub(g)
                                   With g.sprList.Sheets(0)
                                       For r = 0 To .RowCount - 1
                                           ' Each row is captured as chart/total text, so the
                                           ' amount is compared with its display formatting, such
                                           ' as 500,000.
                                           listed.Add(.Cells(r, .Columns("차트번호").Index).Text & "/" & .Cells(r, .Columns("합계").Index).Text)
                                       Next
                                       ' The active cell picks which receipt btnCancel acts on.
                                       Dim row = Enumerable.Range(0, .RowCount).First(Function(r) .Cells(r, .Columns("차트번호").Index).Text = "M8000002")
                                       .SetActiveCell(row, 0)
                                   End With
                                   g.btnCancel.PerformClick()
                                   g.btnExit.PerformClick()
                               End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Contains("M8000002/500,000", listed)
        Assert.Contains(Messages, Function(m) m.Contains("해당 수납내역을 취소하시겠습니까?"))
        ' Cancelling deletes the receipt row itself, but it only marks the bill link as cancelled.
        Assert.Equal(0, Sql("SELECT * FROM caresunap WHERE cs_chart = 'M8000002'").Rows.Count)
        Assert.Equal("1", Sql("SELECT snbl_dc FROM snbatchlist WHERE snbl_snbauto = " & snbAuto).Rows(0)(0))
        ' The bill's rest returns to 1,000,000 + 500,000 = 1,500,000 once the payment is undone.
        Assert.Equal(1500000.0, CDbl(Sql("SELECT snb_carerest FROM snbatch WHERE snb_auto = " & snbAuto).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub PatientHistoryEditsNoteDeletesReceiptAndBillAndBillListShowsReceipts()
        Dim itAuto = AddPatient("M8000003", "내역환자")
        ' Last month's and this month's bills, paid 2,000,000 in cash on one receipt through 수납.
        Dim earlier = AddBill(itAuto, "M8000003", "내역환자", Ibymd, Format(Today.AddDays(-Today.Day), "yyyyMMdd"), 1500000)
        ' The two bills together owe 3,000,000, so a 2,000,000 payment cannot fit inside one bill
        ' and must spread across both.
        Dim snbAuto = AddBill(itAuto, "M8000003", "내역환자", Strings.Left(Ymd, 6) & "01", Ymd, 1500000)
        Dim billRows As New List(Of String)
        Dim receipts As Integer
        Dim memo As String = ""
        ' A prepayment of 300,000 taken today, as frmCareSeonnap writes it, with its memo.
        Exec("DELETE FROM snbatchmoney WHERE snbm_chart = 'M8000003'")
        ' This row holds a 300,000 deposit with all 300,000 still left. The chart's old deposits
        ' are deleted first, so MAX below finds this one.
        Exec("INSERT INTO snbatchmoney (snbm_section, snbm_kind, snbm_itauto, snbm_chart, snbm_snbmauto, snbm_seq, snbm_snblauto, snbm_ymd, snbm_depositkumak, snbm_depositrest, snbm_name, snbm_inuser, snbm_dcuser, snbm_indate, snbm_dcdate, snbm_etc1, snbm_etc2, snbm_etc3, snbm_etc4, snbm_etc5) " &
             "VALUES ('0', '2', " & itAuto & ", 'M8000003', 0, 0, 0, '" & Ymd & "', 300000, 300000, '', 'ADMIN', '', '" & Ymd & "090000', '', '300000', '0', '0', '', '')")
        Dim snbmAuto = CLng(Sql("SELECT MAX(snbm_auto) FROM snbatchmoney WHERE snbm_chart = 'M8000003'").Rows(0)(0))
        ' The memo is stored in its own table and keyed by the deposit's snbm_auto.
        Exec("INSERT INTO sbmoney (sm_snbmauto, sm_memo) VALUES (" & snbmAuto & ", '선납')")
        Dim deposits, listRows As Integer, depositNow As String = ""
        ' The file is deleted first, so its existence at the end shows this run wrote it.
        ' File.Delete does not throw when the file is missing.
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), "환자내역.xlsx")
        IO.File.Delete(xlsx)
        ' The PDF count is taken as a baseline for WaitForPdf at the end.
        Dim pdfs = PdfCount()
        Answers.Enqueue(DialogResult.Yes)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     ' Section 3 is used here, not the default 4.
                                     SelectPatient(f, "M8000003", 3)
                                     ' With the box cleared, the bill list is expected to show the
                                     ' whole 2,000,000 as cash.
                                     f.chkAdvanceMinusCare.Checked = False
                                     f.txtCareKumak0.Text = "2,000,000"
                                     ' Setting Text does not raise Leave, so OnLeave is invoked to
                                     ' run the field's leave handling before 수납 is clicked.
                                     Invoke(f.txtCareKumak0, "OnLeave", EventArgs.Empty)
                                     f.btnSunap.PerformClick()
                                     ' The patient is selected again after the payment, before the
                                     ' bill list is opened.
                                     SelectPatient(f, "M8000003", 3)
                                     f.청구서내역.PerformClick()
                                 End Sub),
            Upon(Of frmCareBill)(Sub(b)
                                     With b.sprList.Sheets(0)
                                         For r = 0 To .RowCount - 1
                                             ' Rows are captured as payment date/cash, and only
                                             ' the first one is checked later.
                                             billRows.Add(.Cells(r, .Columns("수납일자").Index).Text & "/" & .Cells(r, .Columns("현금").Index).Text)
                                         Next
                                     End With
                                     b.Close()
                                 End Sub),
            Upon(Of frmCareMain)(Sub(f) f.환자내역.PerformClick()),
            Upon(Of frmCareChart)(Sub(c)
                                      ' Clicking the first history row fills sprYongsu with its
                                      ' receipts. Only one is expected, because one receipt paid
                                      ' both bills.
                                      Click(c.sprList, 0)
                                      receipts = c.sprYongsu.Sheets(0).RowCount
                                      c.sprYongsu.Sheets(0).SetActiveCell(0, 0)
                                      ' The first receipt is made active, so the note editor works
                                      ' on it.
                                      c.비고내역수정.PerformClick()
                                  End Sub),
            Upon(Of frmCareBigo)(Sub(b)
                                     b.txtBon.Text = "카드 분할"
                                     b.btnSave.PerformClick()
                                     ' The memo is read from the database while the editor is
                                     ' still open, right after Save, so it shows what Save wrote.
                                     memo = CStr(Sql("SELECT cs_memo FROM caresunap WHERE cs_chart = 'M8000003'").Rows(0)(0))
                                     b.Close()
                                 End Sub),
            Upon(Of frmCareChart)(Sub(c)
                                      c.tab.SelectedTabIndex = 1
                                      listRows = c.sprList2.Sheets(0).RowCount
                                      ' The current deposit balance should still be the full
                                      ' 300,000, since nothing has used the deposit.
                                      depositNow = c.sprList2.Sheets(0).Cells(0, c.sprList2.Sheets(0).Columns("선납금액(현재)").Index).Text
                                      c.btnPrint.PerformClick()
                                      ' The Excel export opens a file dialog, which the next step
                                      ' answers with the temp path.
                                      c.btnExcel.PerformClick()
                                  End Sub),
            New UiStep With {.Matches = Function(w) w.GetType().Name = "DialogForm", .Act = Sub(w) AnswerFileDialog(w, xlsx)},
            Upon(Of frmCareChart)(Sub(c)
                                      c.tab.SelectedTabIndex = 0
                                      ' Sheet 1 of the history list holds the deposits. The row
                                      ' count taken before and after the delete gives how many
                                      ' rows it removed.
                                      c.sprList.ActiveSheetIndex = 1
                                      deposits = c.sprList.Sheets(1).RowCount
                                      c.sprList.Sheets(1).SetActiveCell(0, 0)
                                      c.보증선납금삭제.PerformClick()
                                      deposits -= c.sprList.Sheets(1).RowCount
                                      c.sprList.ActiveSheetIndex = 0
                                      ' The view switches back to the bills sheet and clicks its
                                      ' first row, so the receipt and bill deletes act on that
                                      ' selection.
                                      Click(c.sprList, 0)
                                      c.sprYongsu.Sheets(0).SetActiveCell(0, 0)
                                      c.수납내역삭제.PerformClick()
                                      c.sprList.Sheets(0).SetActiveCell(0, 0)
                                      ' The bill is deleted after its receipt.
                                      c.계산내역삭제.PerformClick()
                                      c.Close()
                                  End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        ' Only the first bill-list row is compared, and its date is shown in yyyy-MM-dd form.
        Assert.Equal({Format(Today, "yyyy-MM-dd") & "/2,000,000"}, billRows.Take(1))
        Assert.Equal(1, receipts)
        Assert.Equal("카드 분할", memo)
        Assert.Contains(Messages, Function(m) m.Contains("해당 수납내역을 지우시겠습니까?"))
        Assert.Equal("1", Sql("SELECT snbl_dc FROM snbatchlist WHERE snbl_snbauto = " & snbAuto).Rows(0)(0))
        Assert.Equal(0, Sql("SELECT * FROM caresunap WHERE cs_chart = 'M8000003'").Rows.Count)
        ' The receipt's line on the other bill is cancelled too, and that bill is owed in full again.
        Assert.Equal("1", Sql("SELECT snbl_dc FROM snbatchlist WHERE snbl_snbauto = " & earlier).Rows(0)(0))
        Assert.Equal(1500000.0, CDbl(Sql("SELECT snb_carerest FROM snbatch WHERE snb_auto = " & earlier).Rows(0)(0)))
        ' Deleting the bill marks it cancelled rather than removing its row.
        Assert.Equal("1", Sql("SELECT snb_dc FROM snbatch WHERE snb_auto = " & snbAuto).Rows(0)(0))
        Assert.Equal(1, deposits)
        ' The deposit is likewise marked cancelled and not removed.
        Assert.Equal("1", Sql("SELECT snbm_dc FROM snbatchmoney WHERE snbm_auto = " & snbmAuto).Rows(0)(0))
        Assert.True(listRows > 0)
        Assert.Equal("300,000", depositNow)
        Assert.True(IO.File.Exists(xlsx))
        ' No message shown during the run may contain "Print".
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Print"))
        ' The test waits for the PDF count to pass the baseline taken before the run.
        WaitForPdf(pdfs, 10)
    End Sub

    <Fact>
    Public Sub BankDepositsListedWithDayMonthAndTotalRows()
        AddPatient("M8000004", "통장환자")
        Dim yesterday = Format(Today.AddDays(-1), "yyyyMMdd")
        ' Payments (구분 '1') and a prepayment (구분 '0'), which the 수납 option leaves out of rows and totals.
        For Each row In {(Ymd, 300000, "1"), (Ymd, 200000, "1"), (yesterday, 100000, "1"), (Ymd, 250000, "0")}
            ' The payment date and the bank date are the same day, and tj_indate adds a time of
            ' 120000 to it.
            Exec("INSERT INTO tongjangcare (tj_ymd, tj_snymd, tj_gubun, tj_chart, tj_suname, tj_inkumak, tj_inname, tj_vender, tj_indate) " &
                 "VALUES ('" & row.Item1 & "', '" & row.Item1 & "', '" & row.Item3 & "', 'M8000004', '통장환자', " & row.Item2 & ", '보호자', '9999', '" & row.Item1 & "120000')")
        Next
        Dim lines As New List(Of String)
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), "통장내역.xlsx")
        IO.File.Delete(xlsx)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f) f.btnTongjang.PerformClick()),
            Upon(Of frmCareTongjang)(Sub(t)
                                         ' The search starts yesterday, so both days fall inside
                                         ' the range.
                                         t.dtiSymd.Value = Today.AddDays(-1)
                                         t.txtChart.Text = "M8000004"
                                         ' This option leaves the 구분 '0' prepayment out of the
                                         ' rows and totals.
                                         t.optOut.Checked = True
                                         t.btnSearch.PerformClick()
                                         With t.sprList.Sheets(0)
                                             For r = 0 To .RowCount - 1
                                                 ' Each line becomes "date=amount", and subtotal rows
                                                 ' carry their label in the date column.
                                                 lines.Add(Trim(.Cells(r, .Columns("통장입금일").Index).Text) & "=" & .Cells(r, .Columns("통장입금금액").Index).Text)
                                             Next
                                         End With
                                         t.btnExcel.PerformClick()
                                     End Sub),
            New UiStep With {.Matches = Function(w) w.GetType().Name = "DialogForm", .Act = Sub(w) AnswerFileDialog(w, xlsx)},
            Upon(Of frmCareTongjang)(Sub(t) t.btnExit.PerformClick()),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.True(IO.File.Exists(xlsx))
        Dim d1 = Format(Today.AddDays(-1), "yyyy-MM-dd"), d2 = Format(Today, "yyyy-MM-dd")
        ' Each day's rows are followed by that day's total. Yesterday gives 100,000, and today
        ' gives 300,000 + 200,000 = 500,000. The 250,000 prepayment appears nowhere.
        Dim expected As New List(Of String) From {d1 & "=100,000", d1 & " 일 합 계=100,000"}
        ' Yesterday's month total appears on its own only when today is the first of a month.
        If Month(Today.AddDays(-1)) <> Month(Today) Then expected.Add(Format(Today.AddDays(-1), "yyyy-MM") & " 월 합 계=100,000")
        expected.AddRange({d2 & "=300,000", d2 & "=200,000", d2 & " 일 합 계=500,000"})
        ' Across a month boundary each month totals its own day. Otherwise one month total covers
        ' both days: 100,000 + 500,000 = 600,000.
        If Month(Today.AddDays(-1)) <> Month(Today) Then
            expected.Add(Format(Today, "yyyy-MM") & " 월 합 계=500,000")
        Else
            expected.Add(Format(Today, "yyyy-MM") & " 월 합 계=600,000")
        End If
        expected.Add("전 체 합 계=600,000")
        ' The lists are compared in order, so rows must also appear in date and subtotal order.
        Assert.Equal(expected, lines)
    End Sub

    <Fact>
    Public Sub SettingsSavedConversionRunAndFormsRegistered()
        Dim doc = IO.Path.Combine(IO.Path.GetTempPath(), "입원약정서.txt")
        IO.File.WriteAllText(doc, "약정서")
        Dim folder = IO.Path.Combine(Application.StartupPath, "서식")
        ' The form folder is removed so that the later file check shows the registration copied
        ' the document there.
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        Dim listed As New List(Of String)
        ' The step matches only the file dialog titled 서식등록.
        Dim fileDialog As New UiStep With {.Matches = Function(w) w.GetType().Name = "DialogForm" AndAlso w.Text = "서식등록",
                                           .Act = Sub(w) AnswerFileDialog(w, doc)}
        StartDb()
        ' cv_dc is set to '0' on every conversion row before the run, and again in Finally.
        Exec("UPDATE conversion SET cv_dc = '0'")
        ' Settings load on first read, so the values are read before the program saves new ones.
        Dim before As New galriVan.My.MySettings
        ' The current values are kept so Finally can write them back.
        Dim keptSet = before.YoungSuSet, keptLogo = before.YoungLogoSet
        Dim savedSet As String = "", savedLogo As Boolean
        Try
            Assert.True(StartProgram(Login("ADMIN", SitePassword),
                Upon(Of frmCareMain)(Sub(f) f.btnPgSet.PerformClick()),
                Upon(Of frmCareSetting)(Sub(s)
                                            ' These choices are expected to save YoungSuSet as "2"
                                            ' and YoungLogoSet as True.
                                            s.RbYoung2.Checked = True
                                            s.rbLogo1.Checked = True
                                            s.btnSave.PerformClick()
                                            s.Close()
                                        End Sub),
                Upon(Of frmCareMain)(Sub(f) f.BtnDataTranse.PerformClick()),
                Upon(Of frmCareTranse)(Sub(t) t.btnOk.PerformClick()),
                Upon(Of frmCareMain)(Sub(f) f.btnFormAdd.PerformClick()),
                fileDialog,
                Upon(Of frmCareMain)(Sub(f) f.btnFormList.PerformClick()),
                New UiStep With {.Matches = Function(w) w.Text = "서식리스트",
                                 .Act = Sub(w)
                                            ' Single fails the step unless the list window has
                                            ' exactly one ListBox.
                                            Dim lst = w.Controls.OfType(Of ListBox)().Single()
                                            listed.AddRange(lst.Items.Cast(Of String))
                                            ' Setting DialogResult on a modal form closes it.
                                            w.DialogResult = DialogResult.Cancel
                                        End Sub},
                Upon(Of frmCareMain)(Sub(f) f.Close())))
            ' A new settings object reads what was saved to disk.
            Dim saved As New galriVan.My.MySettings
            savedSet = saved.YoungSuSet : savedLogo = saved.YoungLogoSet
        Finally
            ' Finally runs even when StartProgram's assertion fails, so the table and the settings
            ' are restored either way.
            Exec("UPDATE conversion SET cv_dc = '0'")
            ' The saved settings are shared with other runs of the program: put them back.
            Dim back As New galriVan.My.MySettings With {.YoungSuSet = keptSet, .YoungLogoSet = keptLogo}
            back.Save()
        End Try
        ' The assertions come after Finally, so the settings are already restored when one of them
        ' fails.
        Assert.Equal("2", savedSet)
        Assert.True(savedLogo)
        Assert.Contains(Messages, Function(m) m.Contains("변환 작업이 완료되었습니다"))
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "입원약정서.txt")))
        Assert.Equal({"입원약정서.txt"}, listed)
    End Sub

    <Fact>
    Public Sub EveryMenuItemOpensItsScreenAndExitCloses()
        ' Each key is the name of a main-window button property, and each value is the name of the
        ' form type that button should open.
        Dim items As New Dictionary(Of String, String) From {
            {"btnBatchList", "frmCarePaymentList"}, {"btnBatchCareList", "frmCarePaymentCareList"}, {"btnPbAdd", "frmCareBank"},
            {"btnAdvenceList", "frmCareAdvanceList"}, {"btnPatientBase", "frmCareInformation"}, {"btnInitial", "frmCareBatchInitial"},
            {"btnPaymnetVender", "frmCarePaymentAddVender"}, {"btnExcel", "frmCareExcelLoad"}, {"btnManagement", "frmCareUser"},
            {"btnVender", "frmCareAddVender"}, {"btnPgSet", "frmCareSetting"}, {"BtnDataTranse", "frmCareTranse"},
            {"btnTongjang", "frmCareTongjang"}, {"btnGB", "frmCareGb"}}
        Dim opened As New List(Of String)
        ' The main form is captured so the test can later check that btnExit disposed it.
        Dim main As frmCareMain = Nothing
        Dim steps As New List(Of UiStep)
        steps.Add(Login("ADMIN", SitePassword))
        steps.Add(Upon(Of frmCareMain)(Sub(f) main = f))
        For Each item In items
            ' Each lambda keeps its own item, because a VB For Each variable is new on each pass,
            ' and the steps run only after the loop ends.
            steps.Add(Upon(Of frmCareMain)(Sub(f)
                                               ' The button properties are not public, so the
                                               ' property is found by name with NonPublic and
                                               ' Instance flags. The object it returns is clicked
                                               ' late-bound.
                                               f.GetType().GetProperty(item.Key, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f).PerformClick()
                                           End Sub))
            ' Closed once its Load has finished (FormLoadChk), as a user can only close it then.
            steps.Add(New UiStep With {.Matches = Function(w) w.GetType().Name = item.Value AndAlso
                                           (w.GetType().GetField("FormLoadChk", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) Is Nothing OrElse CBool(Field(w, "FormLoadChk"))),
                                       .Act = Sub(w)
                                                  opened.Add(w.GetType().Name)
                                                  w.Close()
                                              End Sub})
        Next
        ' Closing through btnExit has to dispose the main form, and the check after the run tests
        ' exactly that.
        steps.Add(Upon(Of frmCareMain)(Sub(f) f.btnExit.PerformClick()))
        Assert.True(StartProgram(steps.ToArray()))
        ' The forms are compared in order, so each must open in the order its button was clicked.
        Assert.Equal(items.Values, opened)
        Assert.True(main.IsDisposed)
    End Sub
End Class
