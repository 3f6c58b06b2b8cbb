' 엑셀일괄입력, 환자별 거래처 등록 and the chart boxes' patient search.
Imports FarPoint.Win.Spread

''' <summary>
''' Shares the "program" test collection with ListTests, so xUnit runs these tests one after
''' another, not in parallel; both classes write to the same tables.
''' </summary>
<Collection("program")>
Public Class ImportTests
    ''' <summary>
    ''' Eight-digit first day of the previous month. AddMonths rolls the year back in January, so a
    ''' run in January gets December of the year before.
    ''' </summary>
    Private Shared ReadOnly Ibymd As String = Format(Today.AddMonths(-1), "yyyyMM") & "01"
    ''' <summary>
    ''' Today as yyyyMMdd. Its first six characters give the yyyyMM month written as snb_ym in the
    ''' first test.
    ''' </summary>
    Private Shared ReadOnly Ymd As String = Format(Today, "yyyyMMdd")

    ' A patient admitted on the first of last month, in the host tables, with an agreement of
    ' 1,500,000 a month under no vendor ('9999'). Returns it_auto.
    Private Shared Function AddPatient(chart As String, name As String) As Long
        ' StartDb has to come before any Exec here.
        StartDb()
        ' Each string holds a table and its chart column. The loop appends " = 'chart'", so a
        ' rerun starts with no earlier agreement, log or billing row for this chart.
        For Each t In {"snbaseinfo WHERE sinfo_chart", "snbaseinfolog WHERE sinfo_chart", "snbatch WHERE snb_chart"}
            Exec("DELETE FROM " & t & " = '" & chart & "'")
        Next
        ' The host row's it_auto becomes sinfo_itauto below. It is also returned so a test can tie
        ' its own snbatch row to the patient.
        Dim itAuto = AddHostPatient(chart, name, Ibymd)
        ' The agreement runs from Ibymd to the open end 99991231 under vendor 9999. The daily
        ' 50,000 is the monthly 1,500,000 over 30, the same ratio the Excel test expects the
        ' screen to store (900,000 gives 30,000).
        Exec("INSERT INTO snbaseinfo (sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_lastymd, sinfo_vender, sinfo_kind, sinfo_calday, sinfo_snday, sinfo_carekumak, sinfo_caredaykumak, sinfo_chamgo) " &
             "VALUES (" & itAuto & ", '" & chart & "', '" & Ibymd & "', '" & Ibymd & "', '99991231', '9999', '1', '31', '31', 1500000, 50000, '')")
        ' REPLACE upserts the two vendors by vender_auto, so repeated runs neither fail nor
        ' duplicate them. 0030 becomes the first test's member's vendor, and 0031 is where the
        ' patient is moved.
        For Each v In {("0030", "강북지점"), ("0031", "강남지점")}
            Exec("REPLACE vender SET vender_auto = '" & v.Item1 & "', vender_nm = '" & v.Item2 & "', vender_nm2 = '', vender_saup = '', vender_ceo = '', vender_tel = '', vender_fax = '', vender_email = '', vender_upcode = '', vender_uptae = '', vender_upjong = '', vender_startymd = '20200101', vender_endymd = '99991231', vender_address = ''")
        Next
        Return itAuto
    End Function

    ''' <summary>
    ''' Sets the active cell before raising CellClick, so a handler that reads the sheet's active
    ''' row sees the clicked row. The right button is passed for the context-menu case.
    ''' </summary>
    Private Shared Sub Click(spread As FpSpread, row As Integer, column As Integer, Optional button As MouseButtons = MouseButtons.Left)
        spread.ActiveSheet.SetActiveCell(row, column)
        Raise(spread, "CellClick", New CellClickEventArgs(spread.ActiveSheet, row, column, 0, 0, button, False, False))
    End Sub

    ''' <summary>
    ''' Returns the first row whose 차트번호 cell holds the chart. First throws
    ''' InvalidOperationException when no row matches, which fails the test at that point.
    ''' </summary>
    Private Shared Function RowOf(sheet As SheetView, chart As String) As Integer
        Return Enumerable.Range(0, sheet.RowCount).First(Function(r) CStr(sheet.Cells(r, sheet.Columns("차트번호").Index).Value) = chart)
    End Function

    ' Types keys as the keyboard does: each goes to the focused window through the message loop,
    ' a character as WM_CHAR and Enter as WM_KEYDOWN.
    Private Shared Sub TypeKeys(keys As String)
        ' XplatUI is an internal class of the Windows Forms assembly. It is reached by reflection
        ' because its PostMessage and GetFocus are not public.
        Dim xplat = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        ' Picks the PostMessage overload with four parameters: window handle, message, wParam and
        ' lParam.
        Dim post = xplat.GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).First(Function(m) m.Name = "PostMessage" AndAlso m.GetParameters().Length = 4)
        For Each key In keys
            ' &H100 is WM_KEYDOWN and &H102 is WM_CHAR. wParam is the character code, and
            ' AscW(vbCr) is 13, the same value as Keys.Enter, so one argument serves both
            ' messages.
            post.Invoke(Nothing, {Invoke(xplat, "GetFocus"), If(key = vbCr, &H100, &H102), New IntPtr(AscW(key)), IntPtr.Zero})
            ' Pumps the queue after each key, so every key is handled before the next one is
            ' posted and the typed order holds.
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' A 미등록 patient is listed and moved to 강남지점. A second save is refused once the month is
    ''' billed, then the context menu's 환자내역 is opened and the list is exported.
    ''' </summary>
    <Fact>
    Public Sub PaymentAddVenderRegistersTickedPatientsRefusesCalculatedMonthExportsAndOpensHistory()
        Dim itAuto = AddPatient("M9000001", "거래환자")
        ' Deleting first makes the closing File.Exists check prove this run wrote the export.
        ' File.Delete does not throw when the file is absent.
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), "환자별거래처.xlsx")
        IO.File.Delete(xlsx)
        ' Set inside the step lambda and checked only after the program has closed.
        Dim listed As Integer
        ' ADMIN (Part "") is offered no vendors to choose: a Part "9" member of 강북지점 registers them.
        StartTests.AddMember("vend9", "Care!2345")
        ' Ties the new member to vendor 0030.
        Exec("UPDATE member SET user_bu = '0030' WHERE user_id = 'vend9'")
        Assert.True(StartProgram(Login("vend9", "Care!2345"),
            Upon(Of frmCareMain)(Sub(f) f.btnPaymnetVender.PerformClick()),
            Upon(Of frmCarePaymentAddVender)(Sub(v)
                                                 ' Lists the patients still under vendor 9999 as of
                                                 ' today, which includes the patient just added.
                                                 v.cmbVenderSearch.SelectedItem = "9999 | 미등록"
                                                 v.dtpInfo.Value = Today
                                                 v.btnSearch.PerformClick()
                                                 listed = v.sprList.Sheets(0).RowCount
                                                 ' A click on column 0 of the patient's row ticks it
                                                 ' for 저장, as the test name puts it.
                                                 Click(v.sprList, RowOf(v.sprList.Sheets(0), "M9000001"), 0)
                                                 v.cmbVender.SelectedItem = "0031 | 강남지점"
                                                 ' Entering the search box before 저장 keeps the chosen vendor.
                                                 Harness.Invoke(v.cmbVenderSearch, "OnEnter", EventArgs.Empty)
                                                 ' Expected to close the 9999 agreement yesterday and
                                                 ' open a 0031 one today; both are checked after the
                                                 ' program closes.
                                                 v.btnSave.PerformClick()
                                                 ' The same patient, now billed for this month, is refused.
                                                 v.cmbVenderSearch.SelectedItem = "0031 | 강남지점"
                                                 v.btnSearch.PerformClick()
                                                 ' A snbatch row for this month (snb_ym is the first
                                                 ' six digits of Ymd) marks the month as calculated.
                                                 ' The next 저장 for the patient on row 1 is then
                                                 ' refused with the message asserted at the end.
                                                 Exec("INSERT INTO snbatch (snb_itauto, snb_chart, snb_ibymd, snb_ym, snb_ymd, snb_initial, snb_dc) VALUES (" & itAuto & ", 'M9000001', '" & Ibymd & "', '" & Strings.Left(Ymd, 6) & "', '" & Ymd & "', '0', '0')")
                                                 Click(v.sprList, RowOf(v.sprList.Sheets(0), "M9000001"), 0)
                                                 v.btnSave.PerformClick()
                                                 ' A right click on column 1 opens ctms. Closing it
                                                 ' and clicking its 환자내역 item opens frmCareChart,
                                                 ' which the next step closes.
                                                 Click(v.sprList, RowOf(v.sprList.Sheets(0), "M9000001"), 1, MouseButtons.Right)
                                                 v.ctms.Close()
                                                 v.환자내역.PerformClick()
                                             End Sub),
            Upon(Of frmCareChart)(Sub(c) c.Close()),
            Upon(Of frmCarePaymentAddVender)(Sub(v) v.btnExcel.PerformClick()),
            New UiStep With {.Matches = Function(w) w.GetType().Name = "DialogForm", .Act = Sub(w) AnswerFileDialog(w, xlsx)},
            Upon(Of frmCarePaymentAddVender)(Sub(v) v.btnExit.PerformClick()),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.True(listed > 0)
        Dim infos = Sql("SELECT sinfo_ymd, sinfo_lastymd, sinfo_vender FROM snbaseinfo WHERE sinfo_chart = 'M9000001' ORDER BY sinfo_ymd")
        ' Worked case: the old agreement keeps its start Ibymd and ends the day before today. The
        ' new one starts today under 0031 with the open end 99991231, so the two periods never
        ' overlap.
        Assert.Equal({Ibymd & "/" & Format(Today.AddDays(-1), "yyyyMMdd") & "/9999", Ymd & "/99991231/0031"},
                     infos.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "/" & r(1) & "/" & r(2)))
        ' The vendor change is expected to leave at least one snbaseinfolog row for the chart.
        Assert.True(Sql("SELECT * FROM snbaseinfolog WHERE sinfo_chart = 'M9000001'").Rows.Count > 0)
        Assert.Contains(Messages, Function(m) m.Contains("1번째 줄 환자의 해당월에 계산된 내역이 이미 존재합니다"))
        Assert.True(IO.File.Exists(xlsx))
    End Sub

    ''' <summary>
    ''' Loads a CSV through 엑셀일괄입력 for 강남지점 and checks the stored agreement. It then checks the two
    ''' refused drops: a text file named .xlsx and a chart the host lacks.
    ''' </summary>
    <Fact>
    Public Sub ExcelLoadSavesPatientAgreementsFromCsvAndRefusesUnknownChart()
        AddPatient("M9000002", "엑셀환자")
        ' Removing the agreement AddPatient made leaves the file's row as the only one, so exactly
        ' one row is expected afterwards.
        Exec("DELETE FROM snbaseinfo WHERE sinfo_chart = 'M9000002'")
        Dim good = IO.Path.Combine(IO.Path.GetTempPath(), "환자별정보.csv")
        ' A heading row plus one data row. Columns 5 to 9 are empty and column 10 holds the
        ' monthly care amount of 900,000.
        IO.File.WriteAllLines(good, {"차트,입원일,마감,수납일,,,,,,간병비", "M9000002," & Ibymd & ",1,10,,,,,,900000"}, Text.Encoding.UTF8)
        Dim bad = IO.Path.Combine(IO.Path.GetTempPath(), "없는차트.csv")
        Dim notSheet = IO.Path.Combine(IO.Path.GetTempPath(), "메모.xlsx")
        ' Plain text under an .xlsx name, which the spreadsheet reader rejects with the stream
        ' message asserted below.
        IO.File.WriteAllText(notSheet, "메모")
        ' Same layout as the good file, but with a chart the host tables do not have.
        IO.File.WriteAllLines(bad, {"차트,입원일,마감,수납일,,,,,,간병비", "M9999999," & Ibymd & ",1,10,,,,,,900000"}, Text.Encoding.UTF8)
        StartTests.AddMember("clerk9", "Care!2345")
        Dim rows As Integer
        ' Maps the file's columns 1-4 and 10 (typed into the combo cell) to the fields and skips
        ' the heading row.
        Dim map = Sub(x As frmCareExcelLoad)
                      With x.sprField.Sheets(0)
                          For Each m In {("차트번호", "1"), ("입원일자", "2"), ("마감구분", "3"), ("수납예정일자", "4")}
                              ' Column 1 of sprField takes the file's column number as text, one
                              ' field per row, each row found by its header.
                              .Cells(.Rows(m.Item1).Index, 1).Value = m.Item2
                          Next
                          ' TypeKeys posts to the focused window, so the grid needs focus before
                          ' the 간병비약정금액 cell is made active.
                          x.sprField.Focus()
                          .SetActiveCell(.Rows("간병비약정금액").Index, 1)
                          ' Typing "10" and then Enter edits the combo cell and commits it,
                          ' mapping the file's column 10.
                          TypeKeys("10" & vbCr)
                      End With
                      x.iiRowH.Value = 1
                  End Sub
        Assert.True(StartProgram(Login("clerk9", "Care!2345"),
            Upon(Of frmCareMain)(Sub(f) f.btnExcel.PerformClick()),
            Upon(Of frmCareExcelLoad)(Sub(x)
                                          ' This vendor is expected in sinfo_vender of the saved
                                          ' row.
                                          x.cmbVender.SelectedItem = "0031 | 강남지점"
                                          x.btnLoad.PerformClick()
                                      End Sub),
            New UiStep With {.Matches = Function(w) w.GetType().Name = "DialogForm", .Act = Sub(w) AnswerFileDialog(w, good)},
            Upon(Of frmCareExcelLoad)(Sub(x)
                                          ' Two rows: the heading and the one patient.
                                          rows = x.sprExcel.Sheets(0).RowCount
                                          map(x)
                                          ' Entering the vendor box again keeps the chosen vendor.
                                          Harness.Invoke(x.cmbVender, "OnEnter", EventArgs.Empty)
                                          x.btnSave.PerformClick()
                                          ' A dropped file that is no spreadsheet is reported.
                                          Raise(x.sprExcel, "DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {notSheet}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                          ' A file dropped on the grid with a chart the host doesn't know.
                                          Raise(x.sprExcel, "DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {bad}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                                          ' Maps the bad file the same way. Its data sits on file
                                          ' row 2, the row named in the refusal message.
                                          map(x)
                                          x.btnSave.PerformClick()
                                          x.btnExit.PerformClick()
                                      End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Equal(2, rows)
        Assert.Contains("Your stream was neither an OLE2 stream, nor an OOXML stream.", Messages)
        Assert.Contains("환자정보가 저장되었습니다.", Messages)
        Assert.Contains("2줄 차트번호:M9999999는(은) 인적사항이 존재하지 않습니다.!!", Messages)
        Dim info = Sql("SELECT * FROM snbaseinfo WHERE sinfo_chart = 'M9000002'")
        Assert.Equal(1, info.Rows.Count)
        With info.Rows(0)
            ' The agreement starts today, not on the admission date given in the file.
            Assert.Equal(Ymd, .Item("sinfo_ymd"))
            Assert.Equal("31", .Item("sinfo_calday"))
            ' snday comes from file column 4, mapped to 수납예정일자.
            Assert.Equal("10", .Item("sinfo_snday"))
            Assert.Equal(900000.0, CDbl(.Item("sinfo_carekumak")))
            ' The daily amount is the monthly 900,000 over 30, which is 30,000.
            Assert.Equal(30000.0, CDbl(.Item("sinfo_caredaykumak")))
            Assert.Equal("0031", .Item("sinfo_vender"))
        End With
    End Sub

    ''' <summary>
    ''' Fills a chart box two ways: from the 환자 검색 window opened by its button, and by typing a
    ''' chart and pressing Enter.
    ''' </summary>
    <Fact>
    Public Sub ChartBoxSearchButtonAndEnterFillChartAndName()
        ' A chart with a leading zero, so the Enter case can be typed without it.
        AddPatient("09000003", "검색환자")
        Dim searched As String = "", entered As String = ""
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f) f.btnTongjang.PerformClick()),
            Upon(Of frmCareTongjang)(Sub(t) Raise(Field(t.txtChart, "btn2"), "Click", EventArgs.Empty)),
            New UiStep With {.Matches = Function(w) w.Text = "환자 검색",
                             .Act = Sub(w)
                                        Dim all = AllControls(w).ToList()
                                        all.OfType(Of TextBox)().First().Text = "검색환자"
                                        all.OfType(Of Button)().First(Function(b) b.Text = "검색").PerformClick()
                                        all.OfType(Of Button)().First(Function(b) b.Text = "선택").PerformClick()
                                    End Sub},
            Upon(Of frmCareTongjang)(Sub(t)
                                         searched = t.txtChart.Text
                                         ' Seven digits, without the leading zero. Enter is
                                         ' expected to turn this into the eight-digit chart
                                         ' followed by the name in parentheses.
                                         t.txtChart.Text = "9000003"
                                         Raise(t.txtChart, "KeyDown", New KeyEventArgs(Keys.Enter))
                                         entered = t.txtChart.Text
                                         t.btnExit.PerformClick()
                                     End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        Assert.Equal("09000003 (검색환자)", searched)
        Assert.Equal("09000003 (검색환자)", entered)
    End Sub
End Class
