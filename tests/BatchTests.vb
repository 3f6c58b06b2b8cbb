' 일괄계산 (frmCareBatchCalculate, frmCareBatchReset) and
' 환자별초기미납금액등록 (frmCareBatchInitial).
Imports FarPoint.Win.Spread

<Collection("program")>
Public Class BatchTests
    ''' <summary>
    ''' The first day of the previous month, in yyyyMMdd form; it serves as the admission date and
    ''' the initial bill's start.
    ''' </summary>
    Private Shared ReadOnly Ibymd As String = Format(Today.AddMonths(-1), "yyyyMM") & "01"
    ''' <summary>
    ''' The current month, compared with snb_ym and, with "01" appended, with snb_fymd.
    ''' </summary>
    Private Shared ReadOnly Ym As String = Format(Today, "yyyyMM")

    ''' <summary>
    ''' Passes Nothing as the sheet; the handlers only get the row and column. Column 1 is the
    ''' default because column 0 holds the row's check box, as the True/False values read in Rows
    ''' show.
    ''' </summary>
    Private Shared Function Click(row As Integer, Optional column As Integer = 1, Optional button As MouseButtons = MouseButtons.Left) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, row, column, 0, 0, button, False, False)
    End Function

    ''' <summary>
    ''' Joins one "check/text" pair per row with commas. Column 0 is read by Value (True, False or
    ''' empty), and the named column by its formatted Text. For example, one ticked row agreed at
    ''' 1,500,000 gives "True/1,500,000".
    ''' </summary>
    Private Shared Function Rows(sheet As SheetView, column As String) As String
        Return String.Join(",", Enumerable.Range(0, sheet.RowCount).Select(Function(r) CStr(sheet.Cells(r, 0).Value) & "/" & sheet.Cells(r, sheet.Columns(column).Index).Text))
    End Function

    ' 조회 lists the month's bill made from the agreement, 일괄계산 saves it, the right-click
    ' menu edits it (계산내역수정), shows the patient's history, ticks rows and cancels the bill.
    <Fact>
    Public Sub BatchCalculateListsSavesEditsAndCancels()
        MainMenuTests.AddPatient("B9000001", "일괄환자")
        Dim listed As String = "", saved As String = "", afterReset As String = "", checks As New List(Of String), yearRows As String = ""
        Dim chartShown As Boolean
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f) f.btnBatch.PerformClick()),
            Upon(Of frmCareBatchCalculate)(Sub(b)
                                               Dim s = b.sprList.Sheets(0)
                                               ' With every patient included and the chart filter
                                               ' set, 조회 should list one ticked row at the agreed
                                               ' 1,500,000.
                                               b.chkAll.Checked = True
                                               b.txtChart.Text = "B9000001"
                                               b.btnSearch.PerformClick()
                                               listed = Rows(s, "간병비(약정)")
                                               b.btnCalculate.PerformClick()
                                               ' After 일괄계산 the snbAuto column shows the saved
                                               ' bill's snb_auto with an empty check. The assert
                                               ' compares it with "/" followed by snb_auto.
                                               saved = Rows(s, "snbAuto")
                                               s.SetActiveCell(0, 1)
                                               ' The right-click opens the context menu, which is
                                               ' closed at once; its items are then clicked
                                               ' directly.
                                               Raise(b.sprList, "CellClick", Click(0, 1, MouseButtons.Right))
                                               b.ContextMenu.Close()
                                               ' 계산내역수정 opens frmCareBatchReset. The next step
                                               ' types 1,400,000 there and saves, and only then
                                               ' does this click return, so afterReset already
                                               ' shows the new amount.
                                               b.계산내역수정.PerformClick()
                                               afterReset = Rows(s, "간병비(약정)")
                                               ' Clearing all checks and then ticking the selected
                                               ' row gives "False/…" and then "True/…" for the same
                                               ' chart.
                                               b.전체체크취소.PerformClick()
                                               checks.Add(Rows(s, "차트번호"))
                                               b.선택체크.PerformClick()
                                               checks.Add(Rows(s, "차트번호"))
                                               b.환자별내역.PerformClick()
                                               ' The history window is found among the open forms
                                               ' and closed here, not by a step. SingleOrDefault
                                               ' fails if more than one is open.
                                               Dim c = Application.OpenForms.OfType(Of frmCareChart)().SingleOrDefault()
                                               chartShown = c IsNot Nothing
                                               c?.Close()
                                               ' With chkYear ticked, the listed start date is the
                                               ' first of the current month, as the later assert
                                               ' shows.
                                               b.chkYear.Checked = True
                                               b.btnSearch.PerformClick()
                                               yearRows = Rows(s, "시작일자")
                                               b.chkYear.Checked = False
                                               b.btnSearch.PerformClick()
                                               s.SetActiveCell(0, 1)
                                               ' Cancels the bill in active row 0. The log then
                                               ' reads A (calculation), U (the 계산내역수정 save) and D.
                                               ' The snbatch row itself is still expected
                                               ' afterwards, with snb_dc "1".
                                               b.간병비계산취소ToolStripMenuItem.PerformClick()
                                               b.Close()
                                           End Sub),
            Upon(Of frmCareBatchReset)(Sub(r)
                                           r.txtCareKumak.Text = "1,400,000"
                                           r.btnSave.PerformClick()
                                       End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Equal("True/1,500,000", listed)
        Assert.Contains("일괄계산이 완료되었습니다.!!", Messages)
        Assert.Equal("/1,400,000", afterReset.Replace("False", ""))
        Assert.Equal({"False/B9000001", "True/B9000001"}, checks)
        Assert.True(chartShown)
        Assert.Equal("/" & Format(Today, "yyyy-MM") & "-01", yearRows.Replace("False", "").Replace("True", ""))
        Dim bill = Sql("SELECT snb_auto, snb_dc, snb_carekumak, snb_carerest, snb_daiperkumak, snb_fymd FROM snbatch WHERE snb_chart = 'B9000001'")
        Assert.Equal(1, bill.Rows.Count)
        With bill.Rows(0)
            Assert.Equal("/" & .Item("snb_auto"), saved)
            Assert.Equal("1", .Item("snb_dc"))
            ' The care amount and the unpaid remainder both carry the edited 1,400,000. The diaper
            ' amount is 100,000.
            Assert.Equal({1400000.0, 1400000.0, 100000.0}, {CDbl(.Item("snb_carekumak")), CDbl(.Item("snb_carerest")), CDbl(.Item("snb_daiperkumak"))})
            Assert.Equal(Ym & "01", .Item("snb_fymd"))
        End With
        Assert.Equal("A,U,D", String.Join(",", Sql("SELECT sbl_type FROM snbatchlog WHERE snb_chart = 'B9000001' ORDER BY sbl_auto").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))))
    End Sub
    ' 조회 and 일괄계산 for an agreement closing on the 9th, saved on 기초 ▸ 환자별 기본정보 (마감 2 특정일자, 09
    ' 일): the month calculated is listed again by 조회.
    <Fact>
    Public Sub BatchCalculatedMonthClosingOnTheNinthIsListedAgain()
        StartDb()
        ' Each string includes the table and its chart column, for example "DELETE FROM snbatch
        ' WHERE snb_chart = 'B9000003'".
        For Each t In {"snbaseinfo WHERE sinfo_chart", "snbatch WHERE snb_chart", "snbatchlog WHERE snb_chart"}
            Exec("DELETE FROM " & t & " = 'B9000003'")
        Next
        AddHostPatient("B9000003", "구일환자", Ibymd)
        Dim listed As String = "", relisted As String = "", calculated As Object = Nothing
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f) f.btnPatientBase.PerformClick()),
            New UiStep With {.Matches = Function(w) TypeOf w Is frmCareInformation AndAlso CBool(Field(w, "FormLoadChk")),
                             .Act = Sub(w)
                                        Dim g = DirectCast(w, frmCareInformation), s = g.sprList.Sheets(0)
                                        ' First throws if the chart is not listed. Drive then
                                        ' records the exception as a failed step and the test
                                        ' fails.
                                        Dim row = Enumerable.Range(0, s.RowCount).First(Function(r) CStr(s.Cells(r, 0).Value) = "B9000003")
                                        Raise(g.sprList, "CellDoubleClick", New CellClickEventArgs(s, row, 0, 0, 0, MouseButtons.Left, False, False))
                                        ' The amounts are 1,500,000 a month and 50,000 a day, with
                                        ' 10 in the care-discount field.
                                        g.txtCareKumak.Text = "1500000" : g.txtCareDayKumak.Text = "50000" : g.txtDcCare.Text = "10"
                                        g.cmbVender.SelectedItem = "9999 | 미등록"
                                        g.cmbCalMethod.SelectedItem = "2 특정일자"
                                        g.cmbCalDay.Text = "09 일"
                                        Answers.Enqueue(DialogResult.Yes)
                                        g.btnSave.PerformClick()
                                        g.Close()
                                    End Sub},
            Upon(Of frmCareMain)(Sub(f) f.btnBatch.PerformClick()),
            Upon(Of frmCareBatchCalculate)(Sub(b)
                                               b.chkAll.Checked = True
                                               b.txtChart.Text = "B9000003"
                                               ' With closing on the 9th, the term runs from the
                                               ' 10th of the previous month to the 9th of this
                                               ' month. This is the term string built at the end of
                                               ' the test.
                                               b.btnSearch.PerformClick()
                                               listed = Rows(b.sprList.Sheets(0), "시작일자") & "-" & Rows(b.sprList.Sheets(0), "종료일자")
                                               b.btnCalculate.PerformClick()
                                               ' 조회 is run again after calculating; the same term
                                               ' must still be listed.
                                               b.btnSearch.PerformClick()
                                               relisted = Rows(b.sprList.Sheets(0), "시작일자") & "-" & Rows(b.sprList.Sheets(0), "종료일자")
                                               ' ItemArray holds the saved amounts before 재계산, for
                                               ' comparison with the row afterwards.
                                               calculated = Sql("SELECT snb_carekumak, snb_dccarekumak, snb_carerest FROM snbatch WHERE snb_chart = 'B9000003'").Rows(0).ItemArray
                                               ' 재계산 of the ticked bill saves it again as it stands: its discount isn't taken twice.
                                               b.sprList.Sheets(0).Cells(0, 0).Value = True
                                               b.chkReCalculate.Checked = True
                                               ' Only the ticked row 0 is recalculated. The final
                                               ' assert requires all three amounts to be unchanged.
                                               b.btnCalculate.PerformClick()
                                               b.Close()
                                           End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Dim term = "/" & Format(Today.AddMonths(-1), "yyyy-MM") & "-10-/" & Format(Today, "yyyy-MM") & "-09"
        Assert.Equal(term, listed.Replace("True", "").Replace("False", ""))
        Assert.Equal(term, relisted.Replace("True", "").Replace("False", ""))
        ' The discount is one tenth of the undiscounted sum. For example, a discount of 150,000
        ' with snb_carekumak 1,350,000 gives 10 × 150,000 = 1,350,000 + 150,000.
        Assert.Equal(10 * CDbl(calculated(1)), CDbl(calculated(0)) + CDbl(calculated(1)))
        Assert.Equal(calculated, Sql("SELECT snb_carekumak, snb_dccarekumak, snb_carerest FROM snbatch WHERE snb_chart = 'B9000003'").Rows(0).ItemArray)
    End Sub
    ' 기초 ▸ 환자별초기미납금액등록 adds an admission (double-click), takes the amounts typed in
    ' the grid under the chosen vendor, saves them as an initial bill, then prints and exports.
    ' Vendors are offered to part-9 staff (the built-in ADMIN has no vendor part).
    <Fact>
    Public Sub InitialUnpaidAmountsAddedTypedAndSaved()
        Dim itAuto = MainMenuTests.AddPatient("B9000002", "초기환자")
        ' REPLACE inserts vendor 0021 or overwrites a row left by an earlier run. Its dates span
        ' the test run, so the vendor can be chosen.
        Exec("REPLACE vender SET vender_auto = '0021', vender_nm = '서울지점', vender_nm2 = '', vender_saup = '', vender_ceo = '', vender_tel = '', vender_fax = '', vender_email = '', vender_upcode = '', vender_uptae = '', vender_upjong = '', vender_startymd = '20200101', vender_endymd = '99991231', vender_address = ''")
        StartTests.AddMember("clerk9", "Care!2345")
        ' The number of PDF files before the run, so WaitForPdf can tell when the print arrives.
        Dim before = PdfCount()
        Dim added As String = "", saved As String = "", excel As Boolean, bill As DataTable = Nothing
        ' Adds 9 to the date read as a number: yyyyMM01 + 9 gives yyyyMM10, shown as yyyy-MM-10.
        ' This is the 10th of the previous month, always within that month.
        Dim start = Format(Val(Ibymd) + 9, "0000-00-00")
        Assert.True(StartProgram(Login("clerk9", "Care!2345"),
            Upon(Of frmCareMain)(Sub(f) f.btnInitial.PerformClick()),
            Upon(Of frmCareBatchInitial)(Sub(b)
                                             b.cmbVender.SelectedItem = "0021 | 서울지점"
                                             Dim l = b.sprList.Sheets(0), s = b.sprInitial.Sheets(0)
                                             Dim row = Enumerable.Range(0, l.RowCount).First(Function(r) l.Cells(r, l.Columns("차트번호").Index).Text = "B9000002")
                                             l.SetActiveCell(row, 1)
                                             ' Double-clicking the admission's list row adds it to
                                             ' sprInitial, with the admission date as start and
                                             ' today as end.
                                             Raise(b.sprList, "CellDoubleClick", Click(row))
                                             Dim n = Enumerable.Range(0, s.RowCount).First(Function(r) s.Cells(r, s.Columns("차트번호").Index).Text = "B9000002")
                                             added = s.Cells(n, s.Columns("시작일자").Index).Text & "/" & s.Cells(n, s.Columns("종료일자").Index).Text
                                             ' typeIn finds the chart's row again each time, since
                                             ' its index can change after a save. It then raises
                                             ' Change as a user's edit would.
                                             Dim typeIn = Sub(c As String, v As String)
                                                            n = Enumerable.Range(0, s.RowCount).First(Function(r) s.Cells(r, s.Columns("차트번호").Index).Text = "B9000002")
                                                            s.Cells(n, s.Columns(c).Index).Value = v
                                                            Raise(b.sprInitial, "Change", New ChangeEventArgs(s, n, s.Columns(c).Index))
                                                        End Sub
                                             ' Care 300,000 plus diapers 20,000 is expected to be
                                             ' saved as snb_caretotal 320,000.
                                             typeIn("간병비", "300,000") : typeIn("기저귀", "20,000")
                                             ' Entering the vendor box before 저장 keeps the typed row.
                                             Harness.Invoke(b.cmbVender, "OnEnter", EventArgs.Empty)
                                             b.btnSave.PerformClick()
                                             n = Enumerable.Range(0, s.RowCount).First(Function(r) s.Cells(r, s.Columns("차트번호").Index).Text = "B9000002")
                                             ' Reads back the unpaid care amount and the vendor
                                             ' name that the grid shows after saving.
                                             saved = s.Cells(n, s.Columns("간병비미납금액").Index).Text & "/" & s.Cells(n, s.Columns("거래처명").Index).Text
                                             ' The bill is read right after the first save; it is
                                             ' expected to have snb_initial "1", vendor 0021, and
                                             ' a term from Ibymd to today.
                                             bill = Sql("SELECT * FROM snbatch WHERE snb_chart = 'B9000002'")
                                             ' A later start with no care amount, then more 위생소모품: the row stays unpaid.
                                             typeIn("간병비", "") : typeIn("시작일자", start)
                                             b.btnSave.PerformClick()
                                             ' The asserts after the run expect snb_carecheck 0,
                                             ' snb_daiperrest 30000, and snb_ilsu counted
                                             ' inclusively from the new start. For example, a
                                             ' start nine days before today gives 10.
                                             typeIn("기저귀", "30,000")
                                             b.btnSave.PerformClick()
                                             ' Yes answers the print question "출력하시겠습니까?", which
                                             ' is asserted after the run.
                                             Answers.Enqueue(DialogResult.Yes)
                                             b.btnPrint.PerformClick()
                                             ' The export opens a file dialog as a form of its
                                             ' own. The next step matches it by type name and
                                             ' closes it, recording that it appeared.
                                             b.btnExcel.PerformClick()
                                         End Sub),
            New UiStep With {.Matches = Function(w) w.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm",
                             .Act = Sub(w)
                                        excel = True
                                        w.Close()
                                    End Sub},
            Upon(Of frmCareBatchInitial)(Sub(b) b.btnExit.PerformClick()),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Equal(Format(Val(Ibymd), "0000-00-00") & "/" & Format(Today, "yyyy-MM-dd"), added)
        Assert.Equal("300,000/서울지점", saved)
        Assert.Equal(1, bill.Rows.Count)
        With bill.Rows(0)
            Assert.Equal({"1", "0021", Ibymd, Format(Today, "yyyyMMdd")}, {CStr(.Item("snb_initial")), CStr(.Item("snb_vender")), CStr(.Item("snb_fymd")), CStr(.Item("snb_lymd"))})
            Assert.Equal(itAuto, CLng(.Item("snb_itauto")))
            Assert.Equal({300000.0, 20000.0, 320000.0}, {CDbl(.Item("snb_carerest")), CDbl(.Item("snb_daiperrest")), CDbl(.Item("snb_caretotal"))})
        End With
        Dim edited = Sql("SELECT snb_carecheck, snb_daiperrest, snb_ilsu, snb_ym FROM snbatch WHERE snb_chart = 'B9000002'").Rows(0)
        Assert.Equal("0/30000/" & (DateDiff("d", CDate(start), Today) + 1) & "/" & Ym, String.Join("/", edited.ItemArray))
        Assert.Contains("출력하시겠습니까?", Messages)
        Assert.True(excel)
        ' Waits up to 20 seconds for a new file in the PDF folder and fails if none arrives.
        WaitForPdf(before)
    End Sub
End Class
