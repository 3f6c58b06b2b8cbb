Imports FarPoint.Win.Spread

' 기초 (patients' agreements, initial unpaid amounts, vendors) and 일괄계산.
<Collection("program")>
Public Class BaseInfoTests
    ' A host patient admitted on ibymd (still in hospital), insured from the admission, in room 0101.
    Private Shared Sub AddAdmission(itAuto As Integer, chart As String, name As String, ibymd As String)
        StartDb()
        ' Removes every host-database (cs2002) row left under this admission number or this chart,
        ' so a rerun can insert the fixed it_auto again and each lookup by chart finds only this
        ' admission.
        Exec("DELETE FROM it WHERE it_auto = " & itAuto & " OR it_chart = '" & chart & "'", "cs2002")
        Exec("DELETE FROM ich WHERE ch_itauto = " & itAuto, "cs2002")
        Exec("DELETE FROM wj WHERE wj_chart = '" & chart & "'", "cs2002")
        Exec("DELETE FROM bsh WHERE bsh_itauto = " & itAuto, "cs2002")
        ' The admission gets a fixed it_auto so the tests can read its agreement back by
        ' sinfo_itauto (9101, 9102, 9104). No it_teymd is given, unlike the discharged admission
        ' inserted in the second test.
        Exec("INSERT INTO it (it_auto, it_chart, it_ibymd, it_gubun, it_suname, it_sex, it_birthday, it_bscode, it_jinchal) " &
             "VALUES (" & itAuto & ", '" & chart & "', '" & ibymd & "', '1', '" & name & "', 'M', '19400101', '0101', '01')", "cs2002")
        ' ch_endymd is left empty, so the insurance period has no end.
        Exec("INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_startymd, ch_endymd, ch_gubun, ch_jabo, ch_saup, ch_yuhyung, ch_etc2) " &
             "VALUES (" & itAuto & ", '" & chart & "', '" & ibymd & "', '" & ibymd & "', '', '0', '0', '1', '1', '1')", "cs2002")
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday, wj_jinchal) VALUES ('" & chart & "', '" & name & "', 'M', '19400101', '01')", "cs2002")
        ' The bsh row places the patient in room code 0101 from the admission day on. It uses the
        ' same bscode as it_bscode.
        Exec("INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_ymd, bsh_jinchal, bsh_bscode) " &
             "VALUES (" & itAuto & ", '" & chart & "', '" & ibymd & "', '" & ibymd & "', '01', '0101')", "cs2002")
        ' Clears the care-database tables (Exec's default database), which use two key columns.
        ' For example, "snbatchlog" starts with "snbatch" and is cleared by snb_itauto, while
        ' "snbaseinfolog" is cleared by sinfo_itauto.
        For Each t In {"snbaseinfo", "snbaseinfolog", "snbatch", "snbatchlog"}
            Exec("DELETE FROM " & t & " WHERE " & If(t.StartsWith("snbatch"), "snb_itauto", "sinfo_itauto") & " = " & itAuto)
        Next
        ' Guardians are stored by chart, so any left from an earlier run are removed. The bo_tel
        ' read back at the end then comes from this test's single guardian row.
        Exec("DELETE FROM bohojalist WHERE bo_chart = '" & chart & "'")
    End Sub

    ' A step taken when the topmost window is a T whose Load has finished (its FormLoadChk is set).
    Private Shared Function Loaded(Of T As Form)(act As Action(Of T)) As UiStep
        ' Field reads FormLoadChk by reflection whatever its visibility. Drive checks Matches on
        ' every timer tick, so the step waits until the load has finished rather than acting on a
        ' window whose lists are still empty.
        Return New UiStep With {.Matches = Function(f) TypeOf f Is T AndAlso CBool(Field(f, "FormLoadChk")), .Act = Sub(f) act(DirectCast(f, T))}
    End Function

    ''' <summary>
    ''' Compares each cell of column col as text; appending "" turns an empty (Nothing) cell into
    ''' "". Returns the first matching row, or -1 when no row matches.
    ''' </summary>
    Private Shared Function RowOf(sheet As SheetView, col As Integer, text As String) As Integer
        For r = 0 To sheet.RowCount - 1
            If CStr(sheet.Cells(r, col).Value & "") = text Then Return r
        Next
        Return -1
    End Function

    ''' <summary>
    ''' The arguments carry zero mouse coordinates and no modifier keys. The right button is used
    ''' where the grid's context menu is wanted.
    ''' </summary>
    Private Shared Function Click(sheet As SheetView, row As Integer, col As Integer, Optional button As MouseButtons = MouseButtons.Left) As CellClickEventArgs
        Return New CellClickEventArgs(sheet, row, col, 0, 0, button, False, False)
    End Function

    <Fact>
    Public Sub AgreementIsSavedWithGuardiansAndRefusedWithoutVendor()
        ' The admission date is ten days before the run, so the admission is current whatever day
        ' the test runs.
        Dim ibymd = Format(Today.AddDays(-10), "yyyyMMdd")
        AddAdmission(9101, "91010001", "김간병", ibymd)
        Dim suname = "", segments = 0
        StartTests.AddMember("clerk9", "Care!2345")
        ' Steps are taken in order: log in, open 기초 from the main window, act on the information
        ' window once loaded, then close the main window.
        Assert.True(StartProgram(Login("clerk9", "Care!2345"),
            Upon(Of frmCareMain)(Sub(f) f.btnPatientBase.PerformClick()),
            Loaded(Of frmCareInformation)(
                Sub(g)
                    ' The Finally closes the window even if an action throws. Drive has already
                    ' recorded the exception as a failed step, and the main window becomes topmost
                    ' for the last step.
                    Try
                    Dim row = RowOf(g.sprList.Sheets(0), 0, "91010001")
                    ' Double-clicking the patient's list row loads that patient into the detail
                    ' fields. The name read back is checked at the end to show the right patient
                    ' was loaded.
                    Raise(g.sprList, "CellDoubleClick", Click(g.sprList.Sheets(0), row, 0))
                    suname = g.txtSuname.Text
                    g.txtCareKumak.Text = "900000"
                    g.txtCareDayKumak.Text = "30000"
                    ' With no vendor chosen, this first save must be refused. The message text is
                    ' asserted later, and no answer is queued, so Drive closes that box with OK.
                    g.cmbVender.SelectedIndex = -1 : g.cmbVender.Text = ""
                    g.btnSave.PerformClick()
                    g.cmbVender.SelectedItem = "9999 | 미등록"
                    ' Entering the vendor box again keeps the chosen vendor.
                    Harness.Invoke(g.cmbVender, "OnEnter", EventArgs.Empty)
                    ' This Yes answers the first message box shown after it is queued; earlier
                    ' boxes have already taken the OK default.
                    Answers.Enqueue(DialogResult.Yes)
                    ' Only the two-digit day is stored; the test expects "05" in sinfo_snday.
                    g.cmbSnDay.Text = "05 일"
                    ' Cells are found by column header, so the guardian row is filled even if the
                    ' grid's column order differs.
                    With g.sprBohoja.Sheets(0)
                        .Cells(0, .Columns("이름").Index).Value = "김보호"
                        .Cells(0, .Columns("전화번호").Index).Value = "010-1111-2222"
                        .Cells(0, .Columns("관계").Index).Value = "자"
                    End With
                    g.btnSave.PerformClick()
                    ' Counts the agreement segments after both saves. Exactly one is expected,
                    ' which shows the refused first save added none; the messages become the
                    ' failure text.
                    segments = g.sprInfo.Sheets(0).RowCount
                    Finally
                        g.Close()
                    End Try
                End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Equal("김간병", suname)
        Assert.True(segments = 1, String.Join(" | ", Messages))
        Assert.Contains(Messages, Function(m) m.Contains("거래처는 반드시 입력해야 합니다"))
        ' A single snbaseinfo row shows the refused save wrote nothing. The log row of type A
        ' comes from the one save that went through.
        Dim info = Sql("SELECT * FROM snbaseinfo WHERE sinfo_itauto = 9101").Rows
        Assert.Equal(1, info.Count)
        Assert.Equal(900000.0, CDbl(info(0)("sinfo_carekumak")))
        Assert.Equal("9999", info(0)("sinfo_vender"))
        Assert.Equal("05", info(0)("sinfo_snday"))
        Assert.Equal("김보호", info(0)("sinfo_guardianname"))
        Assert.Equal("010-1111-2222", Sql("SELECT bo_tel FROM bohojalist WHERE bo_chart = '91010001'").Rows(0)(0))
        Assert.Equal("A", Sql("SELECT sbil_type FROM snbaseinfolog WHERE sinfo_itauto = 9101").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub EarlierAgreementIsCarriedOverDeletedAndSavedForSeveral()
        ' The current admission is three days old. The earlier, discharged admission of the same
        ' chart began 100 days before the run and ended 50 days before it.
        Dim ibymd = Format(Today.AddDays(-3), "yyyyMMdd"), old = Format(Today.AddDays(-100), "yyyyMMdd")
        AddAdmission(9102, "91020001", "박재입", ibymd)
        AddAdmission(9104, "91040001", "최일괄", ibymd)
        ' The earlier admission 9103 is not passed to AddAdmission, so its agreement in the care
        ' database is cleared here. Its host it row was already removed by the first AddAdmission,
        ' which deletes by chart.
        Exec("DELETE FROM snbaseinfo WHERE sinfo_itauto = 9103")
        Exec("INSERT INTO it (it_auto, it_chart, it_ibymd, it_gubun, it_teymd, it_suname, it_sex, it_birthday, it_bscode, it_jinchal) " &
             "VALUES (9103, '91020001', '" & old & "', '2', '" & Format(Today.AddDays(-50), "yyyyMMdd") & "', '박재입', 'M', '19400101', '0101', '01')", "cs2002")
        ' This is the earlier agreement to be carried over: 750,000 a month, 25,000 a day, vendor
        ' 9999, with sinfo_lastymd set to 99991231.
        Exec("INSERT INTO snbaseinfo (sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_lastymd, sinfo_kind, sinfo_calmethod, sinfo_calday, sinfo_snday, " &
             "sinfo_carekumak, sinfo_caredaykumak, sinfo_vender) VALUES (9103, '91020001', '" & old & "', '" & old & "', '99991231', '1', '1', '31', '10', 750000, 25000, '9999')")
        Dim kumak = "", ymd = "", infoAmount = "", afterMenuDelete = -1, afterDelete = -1, chartRows = 0, loadedChart = ""
        Dim offered As New List(Of Boolean)
        Dim bohojaRows As New List(Of Integer), listed As New List(Of String)
        ' COUNT(*) comes back as an Object, so the later asserts convert it with CLng.
        Dim count = Function(itAuto As Integer) Sql("SELECT COUNT(*) FROM snbaseinfo WHERE sinfo_itauto = " & itAuto).Rows(0)(0)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f) f.btnPatientBase.PerformClick()),
            Loaded(Of frmCareInformation)(
                Sub(g)
                    Dim row = RowOf(g.sprList.Sheets(0), 0, "91020001")
                    ' Queued before the double-click, so the first message box the load raises is
                    ' answered No instead of the OK default.
                    Answers.Enqueue(DialogResult.No)
                    Raise(g.sprList, "CellDoubleClick", Click(g.sprList.Sheets(0), row, 0))
                    With g.sprBohoja.Sheets(0)
                        ' The active cell is set to row 0, so the Insert and Delete keys act on
                        ' the first guardian row.
                        .SetActiveCell(0, 0)
                        bohojaRows.Add(.RowCount)
                        Raise(g.sprBohoja, "KeyDown", New KeyEventArgs(Keys.Insert))
                        bohojaRows.Add(.RowCount)
                        .Cells(0, .Columns("이름").Index).Value = "임시"
                        Raise(g.sprBohoja, "KeyDown", New KeyEventArgs(Keys.Delete))
                        ' Delete is expected to blank the row rather than remove it, so the count
                        ' stays at 11. If the name is not cleared, -1 is recorded and the {10, 11,
                        ' 11} check fails.
                        bohojaRows.Add(If(CStr(.Cells(0, .Columns("이름").Index).Value & "") = "", .RowCount, -1))
                    End With
                    ' 이전입원수납 is offered on tab 0 and loads the right-clicked patient, not the one loaded.
                    Raise(g.sprList, "CellDoubleClick", Click(g.sprList.Sheets(0), RowOf(g.sprList.Sheets(0), 0, "91040001"), 0))
                    Raise(g.sprList, "CellClick", Click(g.sprList.Sheets(0), row, 0, MouseButtons.Right))
                    ' Availability is read while the context menu is open. The menu is then closed
                    ' so it isn't left open, and the item is clicked directly.
                    offered.Add(g.이전입원수납.Available)
                    g.ctms.Close()
                    g.이전입원수납.PerformClick()
                    loadedChart = g.txtChart.Text
                    kumak = g.txtCareKumak.Text
                    ' The date field should show the current admission's date (ibymd), not the
                    ' earlier admission's.
                    ymd = Format(g.dtpYmd.Value, "yyyyMMdd")
                    ' Yes answers the save's confirmation. sprInfo should then hold one segment
                    ' carrying the 750,000 from the earlier agreement.
                    Answers.Enqueue(DialogResult.Yes)
                    g.btnSave.PerformClick()
                    With g.sprInfo.Sheets(0)
                        If .RowCount = 1 Then infoAmount = CStr(.Cells(0, .Columns("월금액(간병비)").Index).Value)
                        ' Row 0 is made active so that 삭제 acts on the segment just saved.
                        .SetActiveCell(0, 0)
                    End With
                    ' 삭제 raises two message boxes; both are answered Yes. The agreement count then
                    ' drops to 0 and a D row is logged, which is asserted after the run.
                    Answers.Enqueue(DialogResult.Yes) : Answers.Enqueue(DialogResult.Yes)
                    g.삭제.PerformClick()
                    afterMenuDelete = count(9102)
                    ' The agreement is saved again so btnDelete has a row to remove. Its two boxes
                    ' are answered Yes, then No, and the count is expected to be 0 again.
                    Answers.Enqueue(DialogResult.Yes)
                    g.btnSave.PerformClick()
                    Answers.Enqueue(DialogResult.Yes) : Answers.Enqueue(DialogResult.No)
                    g.btnDelete.PerformClick()
                    afterDelete = count(9102)
                    g.btnCancel.PerformClick()
                    ' On tab 1 the right-click menu must not offer 이전입원수납; that gives the second,
                    ' False entry of offered.
                    g.tabBase.SelectedTabIndex = 1
                    Raise(g.sprList, "CellClick", Click(g.sprList.Sheets(0), row, 0, MouseButtons.Right))
                    offered.Add(g.이전입원수납.Available)
                    g.ctms.Close()
                    For Each chart In {"91020001", "91040001"}
                        ' Selects one cell in each chart's list row. 선택추가 then copies both
                        ' patients into sprChart, which is expected to hold 2 rows.
                        g.sprList.Sheets(0).AddSelection(RowOf(g.sprList.Sheets(0), 0, chart), 0, 1, 1)
                    Next
                    g.선택추가.PerformClick()
                    chartRows = g.sprChart.Sheets(0).RowCount
                    g.txtCareKumak.Text = "600000"
                    g.txtCareDayKumak.Text = "20000"
                    g.cmbVender.SelectedItem = "9999 | 미등록"
                    Answers.Enqueue(DialogResult.Yes)
                    ' One save writes the 600,000 agreement for every patient in sprChart. Each
                    ' admission is then expected to have exactly one snbaseinfo row, so 9102's
                    ' earlier rows do not remain.
                    g.btnSave.PerformClick()
                    ' Printing opens frmCareInformationList. Drive takes the next step once that
                    ' window is topmost, while this step is still inside PerformClick.
                    g.btnPrint.PerformClick()
                End Sub),
            Loaded(Of frmCareInformationList)(
                Sub(l)
                    l.btnSearch.PerformClick()
                    With l.sprList.Sheets(0)
                        For r = 0 To .RowCount - 1
                            ' Each entry is "chart amount", for example "91040001 600,000", using
                            ' the grid's formatted amount.
                            listed.Add(.Cells(r, .Columns("차트번호").Index).Value & " " & .Cells(r, .Columns("간병비(월)").Index).Value)
                        Next
                    End With
                    l.Close()
                End Sub),
            Upon(Of frmCareInformation)(Sub(g) g.Close()),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        ' All message-box texts are joined into one string, used as the failure text of several
        ' asserts.
        Dim note = String.Join(" | ", Messages)
        Assert.True(New List(Of Integer) From {10, 11, 11}.SequenceEqual(bohojaRows), String.Join(",", bohojaRows))
        Assert.Equal({True, False}, offered)
        Assert.Equal("91020001", loadedChart)
        ' The field holds the amount with thousands separators, so 750000 is compared as
        ' "750,000".
        Assert.True(kumak = "750,000", kumak & ": " & note)
        Assert.Equal(ibymd, ymd)
        Assert.Equal("750,000", infoAmount)
        Assert.Equal(0L, CLng(afterMenuDelete))
        Assert.Equal(1L, CLng(Sql("SELECT COUNT(*) FROM snbaseinfolog WHERE sinfo_itauto = 9102 AND sbil_type = 'D'").Rows(0)(0)))
        Assert.Equal(0L, CLng(afterDelete))
        Assert.Equal(2, chartRows)
        For Each itAuto In {9102, 9104}
            Dim rows = Sql("SELECT sinfo_carekumak FROM snbaseinfo WHERE sinfo_itauto = " & itAuto).Rows
            Assert.True(rows.Count = 1 AndAlso CDbl(rows(0)(0)) = 600000.0, itAuto & ": " & note)
        Next
        Assert.Contains("91020001 600,000", listed)
        Assert.Contains("91040001 600,000", listed)
    End Sub
End Class
