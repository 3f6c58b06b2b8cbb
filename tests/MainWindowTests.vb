' The main window's patient list, payment, receipt, deposits and vendor change.
Imports FarPoint.Win.Spread

<Collection("program")>
Public Class MainWindowTests
    ''' <summary>
    ''' Computed once when the class loads, so every test in the class seeds with the same date;
    ''' AddBill writes it as snb_ymd, which makes every seeded bill due on this day, and the second
    ''' patient's discharge date uses it too.
    ''' </summary>
    Private Shared ReadOnly Today8 As String = Format(Now, "yyyyMMdd")
    ''' <summary>
    ''' Admission date 40 days back; the header test expects this same day shown in the form
    ''' yyyy-MM-dd.
    ''' </summary>
    Private Shared ReadOnly Ib8 As String = Format(Now.AddDays(-40), "yyyyMMdd")

    ' Two patients in the host database: 박순자 (00009001) in hospital with an agreement note and two
    ' unpaid bills and one paid bill due today; 김철수 (00009002) discharged today with one unpaid bill.
    Private Shared Sub Seed(Optional deposit As Double = 0)
        ' The four host tables live in the cs2002 database, so their deletes pass it explicitly,
        ' while the care tables in the next list use Exec's default database; every test that
        ' seeds starts from the same rows whatever earlier tests left.
        StartDb()
        For Each t In {"it", "ich", "wj", "bsh"} : Exec("DELETE FROM " & t, "cs2002") : Next
        For Each t In {"snbatch", "snbaseinfo", "snbatchmoney", "snbatchlist", "caresunap", "caresunaplog", "snbatchlog",
                       "tongjangcare", "tongjangcarelog", "sbmoney", "vender", "br"}
            Exec("DELETE FROM " & t)
        Next
        ' Used as the discharge care period's end and as the last day of two unpaid bills.
        Dim yesterday = Format(Now.AddDays(-1), "yyyyMMdd")
        ' Chart 00009001 has no discharge date and gubun '1' (in hospital), while 00009002 has
        ' today's discharge date and gubun '2'; the first patient's it_chamgo note is read back in
        ' the header test.
        Exec("INSERT INTO it (it_auto, it_chart, it_ibymd, it_teymd, it_gubun, it_suname, it_sex, it_birthday, it_bscode, it_chamgo) VALUES " &
             "(9001, '00009001', '" & Ib8 & "', '', '1', '박순자', 'F', '19400101', '030102001', '낙상주의'), " &
             "(9002, '00009002', '" & Ib8 & "', '" & Today8 & "', '2', '김철수', 'M', '19450101', '030202001', '')", "cs2002")
        Exec("INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_startymd, ch_endymd, ch_jabo, ch_saup, ch_yuhyung, ch_etc2) VALUES " &
             "(9001, '00009001', '" & Ib8 & "', '" & Ib8 & "', '', '0', '1', '04', '1'), " &
             "(9002, '00009002', '" & Ib8 & "', '" & Ib8 & "', '" & yesterday & "', '0', '1', '04', '1')", "cs2002")
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES ('00009001', '박순자', 'F', '19400101'), ('00009002', '김철수', 'M', '19450101')", "cs2002")
        Exec("INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (9001, '00009001', '" & Ib8 & "', '" & Ib8 & "', '030102001'), " &
             "(9002, '00009002', '" & Ib8 & "', '" & Ib8 & "', '030202001')", "cs2002")
        ' Only chart 00009001 gets base info; the header test checks that its note appears in
        ' txtBaseChamgo.
        Exec("INSERT INTO snbaseinfo (sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_kind, sinfo_carekumak, sinfo_chamgo) VALUES " &
             "(9001, '00009001', '" & Ib8 & "', '" & Ib8 & "', '1', 300000, '보호자 연락 요망')")
        ' Unpaid care for chart 00009001 is 300,000 + 200,000, plus 50,000 for 위생소모품 on this bill,
        ' which gives the 550,000 shown in txtCareRest.
        AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Ib8, Format(Now.AddDays(-11), "yyyyMMdd"), 300000, 50000, "0")
        AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Format(Now.AddDays(-10), "yyyyMMdd"), yesterday, 200000, 0, "0")
        ' Check "2" makes AddBill zero every rest column, so this bill counts as paid and appears
        ' only on the done sheet.
        AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Format(Now.AddDays(-70), "yyyyMMdd"), Format(Now.AddDays(-41), "yyyyMMdd"), 100000, 0, "2")
        AddBill(9002, "00009002", "김철수", "M", "80", "030202001", Ib8, yesterday, 150000, 0, "0")
        ' With the default of 0, no deposit row exists and txtAdvanceKumak shows "0"; otherwise
        ' the full amount is left unused (depositrest equals depositkumak).
        If deposit > 0 Then
            Exec("INSERT INTO snbatchmoney (snbm_section, snbm_kind, snbm_itauto, snbm_chart, snbm_ymd, snbm_check, snbm_depositkumak, snbm_depositrest) " &
                 "VALUES ('0', '2', 9001, '00009001', '" & Ib8 & "', '0', " & deposit & ", " & deposit & ")")
        End If
    End Sub

    ' A bill (care.snbatch) due today, under vendor 9999 unless another is given; check "2" is a paid one.
    Private Shared Sub AddBill(itAuto As Integer, chart As String, name As String, sex As String, age As String, room As String,
                               fymd As String, lymd As String, care As Double, daiper As Double, check As String,
                               Optional etc As Double = 0, Optional vender As String = "9999")
        ' The multiplier zeroes the rest columns for a paid bill and keeps the full amounts
        ' otherwise. For example, care 300,000, daiper 50,000 and check "0" store carerest
        ' 300,000, daiperrest 50,000 and caretotal 350,000.
        Dim rest = If(check = "2", 0, 1)
        ' snb_ym takes the first six characters (year and month) of the first day, and snb_ymd is
        ' always Today8, whatever period the bill covers.
        Exec("INSERT INTO snbatch (snb_itauto, snb_carecheck, snb_vender, snb_saup, snb_weibgu, snb_chart, snb_yuhyung, snb_jinchal, snb_ymd, snb_ibymd, " &
             "snb_ym, snb_fymd, snb_lymd, snb_suname, snb_sex, snb_age, snb_bscode, snb_jongbl, snb_kind, snb_carekumak, snb_daiperkumak, snb_etckumak, " &
             "snb_caretotal, snb_carerest, snb_daiperrest, snb_etcrest, snb_carelast) VALUES (" & itAuto & ", '" & check & "', '" & vender & "', '1', '1', '" & chart & "', '04', '01', '" &
             Today8 & "', '" & Ib8 & "', '" & Left(fymd, 6) & "', '" & fymd & "', '" & lymd & "', '" & name & "', '" & sex & "', '" & age & "', '" & room & "', '1', '1', " &
             care & ", " & daiper & ", " & etc & ", " & (care + daiper + etc) & ", " & care * rest & ", " & daiper * rest & ", " & etc * rest & ", '')")
    End Sub

    ''' <summary>
    ''' Builds the event data a spread click handler receives: a left click on column 1 by default;
    ''' header marks a click on a column header rather than on a cell.
    ''' </summary>
    Private Shared Function Click(row As Integer, Optional column As Integer = 1, Optional button As MouseButtons = MouseButtons.Left,
                                  Optional header As Boolean = False) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, row, column, 0, 0, button, header, False)
    End Function

    ' Lists today's due patients and picks 박순자.
    Private Shared Sub PickPatient(f As frmCareMain)
        ' Section 0 lists both patients, so the target is always present there.
        f.cmbSection.SelectedIndex = 0
        Dim list = f.sprList.Sheets(0)
        ' The row is found by chart number rather than by position, because the list's order isn't
        ' fixed by the seed; First throws if the chart is missing.
        Dim r = Enumerable.Range(0, list.RowCount).First(Function(i) CStr(list.Cells(i, list.Columns("차트번호").Index).Value) = "00009001")
        ' The row is made active as well as clicked, as a real click would do, before the handler
        ' runs.
        list.SetActiveCell(r, 1)
        Raise(f.sprList, "CellClick", Click(r))
    End Sub

    ''' <summary>
    ''' Looks up the column by its header label, so the test keeps working if columns are reordered.
    ''' </summary>
    Private Shared Function Cell(sheet As SheetView, row As Integer, column As String) As String
        Return CStr(sheet.Cells(row, sheet.Columns(column).Index).Value)
    End Function

    ''' <summary>
    ''' Calls the control's OnLeave so its Leave handlers run as they would when focus moves away;
    ''' the tests rely on this to validate and spread typed amounts.
    ''' </summary>
    Private Shared Sub Leave(box As Control)
        Harness.Invoke(box, "OnLeave", EventArgs.Empty)
    End Sub

    ' Sections, sheets, vendor options, a patient's header and bills, header sort and search.
    <Fact>
    Public Sub PatientListSectionsSheetsAndHeader()
        Seed()
        Dim counts As New Dictionary(Of String, String)
        Dim batchRows As String = "", doneRows As String = "", sortedFirst As String = "", found As String = ""
        Dim header As New List(Of String)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     Dim list = f.sprList.Sheets(0)
                                     ' Records the names listed under each of the six sections in
                                     ' list order; the asserts below expect both patients under 0,
                                     ' 1 and 3, only the discharged one under 2 and 5, and only
                                     ' the one in hospital under 4.
                                     For i = 0 To 5
                                         f.cmbSection.SelectedIndex = i
                                         counts(CStr(i)) = String.Join(",", Enumerable.Range(0, list.RowCount).Select(Function(r) Cell(list, r, "수진자명")))
                                     Next
                                     ' With chkUnkonwn ticked, the vendor box shows the 9999 entry
                                     ' and the list holds one row.
                                     f.chkUnkonwn.Checked = True
                                     counts("미등록") = f.cmbVender.Text & ":" & list.RowCount
                                     ' PickPatient sets the section back to 0 before choosing the
                                     ' patient.
                                     PickPatient(f)
                                     ' Expected values include the sex and age joined as "F/85"
                                     ' and room code 030102001 split as "030/1020/01"; the ninth
                                     ' entry is only checked to contain the base-info note.
                                     header.AddRange({f.txtChart.Text, f.txtSuname.Text, f.txtSexNai.Text, f.txtIbYmd.Text, f.txtBscode.Text,
                                                      f.txtAdvanceKumak.Text, f.txtCareRest.Text, f.txtItChamgo.Text, f.txtBaseChamgo.Text})
                                     ' Only the two unpaid bills are listed, and the
                                     ' later-starting one (200,000) is on the first row.
                                     batchRows = f.sprBatch.Sheets(0).RowCount & ":" & Cell(f.sprBatch.Sheets(0), 0, "미납(간병비)")
                                     ' Sheet 1 holds the paid side: one patient with the one paid
                                     ' bill, and its cash column reads 0.
                                     f.sprList.ActiveSheetIndex = 1
                                     Raise(f.sprList, "CellClick", Click(0))
                                     doneRows = f.sprList.Sheets(1).RowCount & ":" & f.sprBatch.Sheets(0).RowCount & ":" & Cell(f.sprBatch.Sheets(0), 0, "현금(간병비)")
                                     f.sprList.ActiveSheetIndex = 0
                                     ' A right-click on the 수진자명 header sorts by it and asks what to find.
                                     Raise(f.sprList, "CellClick", Click(0, list.Columns("수진자명").Index, MouseButtons.Right, True))
                                     sortedFirst = Cell(list, 0, "수진자명")
                                     found = Cell(list, list.ActiveRowIndex, "차트번호")
                                     f.Close()
                                 End Sub),
            New UiStep With {.Matches = Function(w) w.Text = "수진자명 찾기",
                             .Act = Sub(w)
                                        w.Controls.OfType(Of TextBox).First().Text = "박순"
                                        w.DialogResult = DialogResult.OK
                                    End Sub}))
        Assert.Equal("박순자,김철수", counts("0"))
        Assert.Equal("박순자,김철수", counts("1"))
        Assert.Equal("김철수", counts("2"))
        Assert.Equal("박순자,김철수", counts("3"))
        Assert.Equal("박순자", counts("4"))
        Assert.Equal("김철수", counts("5"))
        Assert.Equal("9999 | 미등록:1", counts("미등록"))
        Assert.Equal({"00009001", "박순자", "F/85", Format(Now.AddDays(-40), "yyyy-MM-dd"), "030/1020/01", "0", "550,000", "낙상주의"}, header.Take(8))
        Assert.Contains("보호자 연락 요망", header(8))
        Assert.Equal("2:200,000", batchRows)
        Assert.Equal("1:1:0", doneRows)
        Assert.Equal("김철수", sortedFirst)
        Assert.Equal("00009001", found)
    End Sub
    ' Amounts typed in the 간병비 box spread over the ticked bills (bottom first) and, with
    ' 선납금액사용 ticked, the deposit is drawn; more than the unpaid total is refused. The box
    ' cleared takes its spread off every bill, also the one that still owes 위생소모품.
    <Fact>
    Public Sub PaymentSpreadsOverBillsAndDrawsDeposit()
        ' A 100,000 deposit makes 선납금액사용 available, and the asserts show the payment draws all of
        ' it.
        Seed(deposit:=100000)
        Dim refused As String = "x", spreads As New List(Of String), useDeposit As Boolean
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     PickPatient(f)
                                     useDeposit = f.chkAdvanceMinusCare.Checked
                                     ' 999,999 is more than the 500,000 care still owed, so Leave
                                     ' shows the refusal message and clears the box.
                                     f.txtCareKumak0.Text = "999,999"
                                     Leave(f.txtCareKumak0)
                                     refused = f.txtCareKumak0.Text
                                     Dim b = f.sprBatch.Sheets(0)
                                     ' Typing 350,000, clearing it, then typing it again shows
                                     ' that the spread is undone and then rebuilt identically. The
                                     ' bottom row (the 300,000 bill) is filled first and the
                                     ' remaining 50,000 goes to the top row, leaving 150,000 owed
                                     ' on it. With the box cleared, the top bill is unticked while
                                     ' the bottom one stays ticked.
                                     For Each typed In {"350,000", "", "350,000"}
                                         f.txtCareKumak0.Text = typed
                                         Leave(f.txtCareKumak0)
                                         ' Column 0 holds each bill's tick; each bill shows as
                                         ' tick/cash/remaining difference.
                                         spreads.Add(String.Join(",", Enumerable.Range(0, b.RowCount).Select(Function(r) CStr(b.Cells(r, 0).Value) & "/" & Cell(b, r, "현금(간병비)") & "/" & Cell(b, r, "수납차액(간병비)"))))
                                     Next
                                     ' Saving writes one caresunap row with 350,000, one log row,
                                     ' a snbatchlog row for each of the two bills, and draws the
                                     ' deposit down to 0 with one section '1' usage row.
                                     f.btnSunap.PerformClick()
                                     f.Close()
                                 End Sub)))
        Assert.Contains("간병비금액이 간병비미납금액보다 더 큽니다.!!", Messages)
        Assert.Equal("", refused)
        Assert.True(useDeposit)
        Assert.Equal({"True/50,000/150,000,True/300,000/0", "False//200,000,True//300,000", "True/50,000/150,000,True/300,000/0"}, spreads)
        Assert.Equal(350000.0, CDbl(Sql("SELECT cs_inkumak FROM caresunap WHERE cs_chart = '00009001'").Rows(0)(0)))
        Assert.Equal(1, Sql("SELECT * FROM caresunaplog").Rows.Count)
        ' Ordered by first day, so the older bill comes first: it is fully paid (0) and the newer
        ' one still owes 150,000; both now carry carecheck '1'.
        Assert.Equal("0,1|150000,1", String.Join("|", Sql("SELECT snb_carerest, snb_carecheck FROM snbatch WHERE snb_carecheck <> '2' AND snb_chart = '00009001' ORDER BY snb_fymd").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "," & r(1))))
        Assert.Equal("350000,100000", String.Join(",", Sql("SELECT SUM(snbl_carecashkumak), SUM(snbl_depositkumak) FROM snbatchlist").Rows(0).ItemArray))
        Assert.Equal(2, Sql("SELECT * FROM snbatchlog").Rows.Count)
        Assert.Equal("0,1", String.Join(",", Sql("SELECT snbm_depositrest, (SELECT COUNT(*) FROM snbatchmoney WHERE snbm_section = '1') FROM snbatchmoney WHERE snbm_section = '0'").Rows(0).ItemArray))
    End Sub

    ' An amount entered per bill (double-click, frmCareSunapAdd), paid by bank transfer, and
    ' 출력 prints the receipt on the default printer.
    <Fact>
    Public Sub PerBillPaymentByTransferPrintsReceipt()
        Seed()
        ' One bank account row, so cmbBank has a single entry to choose.
        Exec("INSERT INTO br (br_code, br_myung, br_username, br_toyak) VALUES ('0000001', '국민은행', '요양원', '123-456-789')")
        ' The PDF folder's file count before printing lets PrintedReceipt wait for the new file.
        Dim before = PdfCount()
        Dim printDialog As String = "", items As String() = Nothing
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     ' This opens the printer setup dialog, which the "Print" step
                                     ' below records and closes.
                                     f.btnPrtSet.PerformClick()
                                     PickPatient(f)
                                     ' Row 1 is the older bill (300,000 care, 50,000 위생소모품); the
                                     ' double-click opens frmCareSunapAdd, where the step below
                                     ' enters 50,000 in cash.
                                     f.sprBatch.Sheets(0).SetActiveCell(1, 1)
                                     Raise(f.sprBatch, "CellDoubleClick", Click(1))
                                     ' The 50,000 goes in as a bank transfer, giving cs_intongjang
                                     ' 50,000 and a tongjangcare row with gubun '1' and the
                                     ' payer's name.
                                     f.chkBank.Checked = True
                                     ' The combo is entered before its first item is picked, as a
                                     ' user would do.
                                     Harness.Invoke(f.cmbBank, "OnEnter", EventArgs.Empty)
                                     f.cmbBank.SelectedIndex = 0
                                     f.txtPerson.Text = "박보호"
                                     f.txtBankKumak.Text = "50,000"
                                     ' The other bill, ticked with nothing to pay, adds no receipt line.
                                     f.sprBatch.Sheets(0).Cells(0, 0).Value = True
                                     f.btnSunapPrt.PerformClick()
                                     ' Reads the Kind list of the private _printRecordCare field
                                     ' after printing; only 위생소모품 is expected, because that bill's
                                     ' 50,000 went to its 위생소모품 while its care rest stays 300,000.
                                     items = Field(f, "_printRecordCare").Kind
                                     f.Close()
                                 End Sub),
            New UiStep With {.Matches = Function(w) w.Text = "Print",
                             .Act = Sub(w)
                                        printDialog = w.GetType().Name
                                        w.Close()
                                    End Sub},
            Upon(Of frmCareSunapAdd)(Sub(d)
                                         d.txtCash1.Text = "50,000"
                                         Leave(d.txtCash1)
                                         d.btnSave.PerformClick()
                                     End Sub)))
        Assert.NotEqual("", printDialog)
        Assert.Equal({"위생소모품"}, items)
        Assert.Equal(50000.0, CDbl(Sql("SELECT cs_intongjang FROM caresunap").Rows(0)(0)))
        Assert.Equal("1,50000,박보호", String.Join(",", Sql("SELECT tj_gubun, tj_inkumak, tj_inname FROM tongjangcare").Rows(0).ItemArray))
        Assert.Equal("300000,0", String.Join(",", Sql("SELECT snb_carerest, snb_daiperrest FROM snbatch WHERE snb_fymd = '" & Ib8 & "' AND snb_chart = '00009001'").Rows(0).ItemArray))
        ' The receipt prints whole: its last line, the hospital's name, lies on the landscape page.
        Assert.Contains("테스트요양병원", PrintedReceipt(before))
    End Sub

    ' The text of the receipt printed to ~/PDF (cups-pdf) after the folder held `before` files.
    Private Shared Function PrintedReceipt(before As Integer) As String
        ' Gives up after 30 seconds and returns whatever text was read last, which may be empty.
        Dim clock = Stopwatch.StartNew()
        Dim receipt = WaitForPdf(before)
        Dim printed As String = ""
        ' The PDF may still be incomplete when it appears, so the loop polls until the text holds
        ' the receipt title.
        While clock.Elapsed.TotalSeconds < 30 AndAlso Not printed.Contains("영수증")
            Threading.Thread.Sleep(250)
            ' Passing "-" sends pdftotext's output to standard output, read as UTF-8 so the Korean
            ' text survives; pages come separated by form feeds.
            printed = Process.Start(New ProcessStartInfo("pdftotext", "-q """ & receipt & """ -") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}).StandardOutput.ReadToEnd()
        End While
        Return printed
    End Function

    ' Receipt type 2 (프로그램 설정 2번) lists 8 items a page: one 수납 of three bills that each owe
    ' 간병비, 위생소모품 and 기타 prints the ninth item, the last bill's 기타, on a second page.
    <Fact>
    Public Sub NineItemReceiptPrintsTheNinthOnASecondPage()
        Seed()
        ' Removes the seeded bills of chart 00009001, so only the three bills added below are
        ' listed for it.
        Exec("DELETE FROM snbatch WHERE snb_chart = '00009001'")
        Exec("INSERT INTO vender (vender_auto, vender_nm, vender_endymd, vender_dc) VALUES ('0001', '행복간병', '99991231', '0')")
        ' Adds three bills, for m = 3, 2, 1: the periods run from 39 to 30, 29 to 20 and 19 to 10
        ' days back. Each bill owes 500,000 care, 50,000 위생소모품 and 30,000 기타, giving totals of
        ' 1,500,000, 150,000 and 90,000, or 1,740,000 in all.
        For m = 3 To 1 Step -1
            AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Format(Now.AddDays(-10 * m - 9), "yyyyMMdd"), Format(Now.AddDays(-10 * m), "yyyyMMdd"), 500000, 50000, "0", 30000, "0001")
        Next
        Dim before = PdfCount()
        StartTests.AddMember("clerk9", "Care!2345")
        ' The receipt type is a saved user setting, so the current value is kept and restored in
        ' Finally even if the run fails, and later tests see the old receipt type.
        Dim kept = New galriVan.My.MySettings().YoungSuSet
        Dim setting As New galriVan.My.MySettings With {.YoungSuSet = "2"}
        setting.Save()
        Try
            Assert.True(StartProgram(Login("clerk9", "Care!2345"),
                Upon(Of frmCareMain)(Sub(f)
                                         PickPatient(f)
                                         f.txtCareKumak0.Text = "1,500,000" : Leave(f.txtCareKumak0)
                                         f.txtDaiperKumak0.Text = "150,000" : Leave(f.txtDaiperKumak0)
                                         f.txtEtcKumak0.Text = "90,000" : Leave(f.txtEtcKumak0)
                                         f.btnSunapPrt.PerformClick()
                                         f.Close()
                                     End Sub)))
        Finally
            Dim back As New galriVan.My.MySettings With {.YoungSuSet = kept}
            back.Save()
        End Try
        Assert.Equal(1740000.0, CDbl(Sql("SELECT cs_inkumak FROM caresunap").Rows(0)(0)))
        ' ChrW(12) is the form feed pdftotext puts between pages, so pages(1) is the second page.
        Dim pages = PrintedReceipt(before).Split(ChrW(12))
        Assert.Contains("기타", pages(1))
    End Sub

    ' 선납금추가 (cash and card), the 선납금액 box and its list, then 선납금환불.
    <Fact>
    Public Sub DepositAddListAndRefund()
        Seed()
        Dim added As String = "", listed As Integer, refunded As String = "", stored As String = "", remarkOffered As Boolean = True
        ' Answers feeds replies to the confirmation boxes in order, so replies queued by earlier
        ' tests are dropped first.
        Answers.Clear()
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     PickPatient(f)
                                     ' Opens frmCareSeonnap, where the step below adds 100,000 in
                                     ' cash and 50,000 by card, a deposit of 150,000.
                                     f.btnPSunap.PerformClick()
                                     added = f.txtAdvanceKumak.Text
                                     ' Double-clicking the deposit box opens its list; Single
                                     ' fails unless exactly one list window is open.
                                     Raise(f.txtAdvanceKumak, "DoubleClick", EventArgs.Empty)
                                     Dim l = Application.OpenForms.OfType(Of frmCareAdvanceList)().Single()
                                     listed = l.sprList.Sheets(0).RowCount
                                     l.Close()
                                     ' The Yes answers the full-refund question. The deposit row
                                     ' keeps its 150,000 total and its cash/card split in
                                     ' etc1/etc2, its rest drops to 0, and a section '1' kind '3'
                                     ' row records the refund.
                                     Answers.Enqueue(DialogResult.Yes)
                                     f.btnPSunapDel.PerformClick()
                                     refunded = f.txtAdvanceKumak.Text
                                     stored = String.Join(",", Sql("SELECT snbm_depositkumak, snbm_depositrest, snbm_etc1, snbm_etc2 FROM snbatchmoney WHERE snbm_section = '0' AND snbm_kind = '2'").Rows(0).ItemArray)
                                     f.환자내역.PerformClick()
                                 End Sub),
            Upon(Of frmCareSeonnap)(Sub(d)
                                        d.txtCashKumak.Text = "100,000"
                                        d.txtCard.Text = "50,000"
                                        d.btnAdd.PerformClick()
                                    End Sub),
            Upon(Of frmCareChart)(Sub(c)
                                      ' 환자내역: the deposit's refund row offers no 비고내역수정, and deleting it
                                      ' restores the deposit; a user without delete rights can't delete the deposit.
                                      c.sprList.ActiveSheetIndex = 1
                                      c.sprList.Sheets(1).SetActiveCell(0, 0)
                                      Raise(c.sprList, "CellClick", Click(0, 0))
                                      c.sprYongsu.Sheets(0).SetActiveCell(0, 0)
                                      Raise(c.sprYongsu, "CellClick", Click(0, 0, MouseButtons.Right))
                                      c.ctms.Close()
                                      remarkOffered = c.비고내역수정.Available
                                      Answers.Enqueue(DialogResult.Yes)
                                      ' Deleting the refund row restores the deposit: rest goes
                                      ' back to 150,000 and check and dc to '0'.
                                      c.수납내역삭제.PerformClick()
                                      ' With delete rights switched off, 보증선납금삭제 only shows the
                                      ' no-rights message.
                                      Rights.Etc2 = "F"
                                      c.sprList.ActiveSheetIndex = 1
                                      c.sprList.Sheets(1).SetActiveCell(0, 0)
                                      c.보증선납금삭제.PerformClick()
                                      c.Close()
                                  End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Equal("150,000", added)
        Assert.True(listed >= 1)
        Assert.Contains("선납금액을 전부 환불하시겠습니까?", Messages)
        Assert.Equal("0", refunded)
        Assert.Equal("150000,0,100000,50000", stored)
        Assert.Equal("150000", String.Join(",", Sql("SELECT snbm_depositkumak FROM snbatchmoney WHERE snbm_section = '1' AND snbm_kind = '3'").Rows(0).ItemArray))
        Assert.False(remarkOffered)
        Assert.Equal("150000,0,0", String.Join(",", Sql("SELECT snbm_depositrest, snbm_check, snbm_dc FROM snbatchmoney WHERE snbm_section = '0' AND snbm_kind = '2'").Rows(0).ItemArray))
        Assert.Contains("사용할 수 있는 권한이 없습니다. 관리자에게 문의하세요.", Messages)
        ' (sbmoney takes the care database's default character set, so the memo itself isn't compared.)
        Assert.Equal(1, Sql("SELECT * FROM sbmoney WHERE sm_snbmauto = (SELECT snbm_auto FROM snbatchmoney WHERE snbm_section = '1')").Rows.Count)
    End Sub

    ' Right-click a bill ▸ 거래처변환 moves it to another vendor. Vendors are offered to
    ' part-9 staff (the built-in ADMIN has no vendor part and is offered 미등록 only).
    <Fact>
    Public Sub BillVendorChange()
        Seed()
        ' An active vendor (its end date far in the future) for the bill to move to.
        Exec("INSERT INTO vender (vender_auto, vender_nm, vender_endymd, vender_dc) VALUES ('0001', '행복간병', '99991231', '0')")
        ' AddMember gives staff part '9', which is offered vendors; the built-in ADMIN would only
        ' see 미등록.
        StartTests.AddMember("clerk9", "Care!2345")
        Dim shown As String = ""
        Assert.True(StartProgram(Login("clerk9", "Care!2345"),
            Upon(Of frmCareMain)(Sub(f)
                                     PickPatient(f)
                                     ' The right-click on bill row 0 opens ctmsBatch, which is
                                     ' closed before its 거래처변환 item is clicked to open
                                     ' frmCareChangeVender.
                                     Raise(f.sprBatch, "CellClick", Click(0, 1, MouseButtons.Right))
                                     f.ctmsBatch.Close()
                                     f.거래처변환.PerformClick()
                                     shown = Cell(f.sprBatch.Sheets(0), 0, "거래처")
                                     f.Close()
                                 End Sub),
            Upon(Of frmCareChangeVender)(Sub(d)
                                             d.cmbVender.SelectedItem = "0001 | 행복간병"
                                             d.btnAdd.PerformClick()
                                         End Sub)))
        Assert.Equal("행복간병", shown)
        ' Row 0 was the bill starting 10 days back, so only that bill moves. The other two bills
        ' of chart 00009001 and the bill of chart 00009002 keep vendor 9999, which makes three.
        Assert.Equal("0001", Sql("SELECT snb_vender FROM snbatch WHERE snb_fymd = '" & Format(Now.AddDays(-10), "yyyyMMdd") & "'").Rows(0)(0))
        Assert.Equal(3, Sql("SELECT * FROM snbatch WHERE snb_vender = '9999'").Rows.Count)
    End Sub
End Class
