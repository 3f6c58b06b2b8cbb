' The lists under 기타 and the vendor and user screens under 관리, opened from the main window.
Imports System.Drawing
Imports FarPoint.Win.Spread

''' <summary>
''' In the shared "program" collection, so xUnit does not run these tests in parallel with
''' ImportTests.
''' </summary>
<Collection("program")>
Public Class ListTests
    ' Opens a screen from the main window by its menu item, plays the user there, then closes the main window.
    Private Shared Sub FromMain(menu As Func(Of frmCareMain, DevComponents.DotNetBar.ButtonItem), ParamArray steps() As UiStep)
        ' Each run logs in as ADMIN and opens the screen from the main window. The caller's steps
        ' follow, and closing the main window is the last step.
        Dim all As New List(Of UiStep) From {Login("ADMIN", SitePassword), Upon(Of frmCareMain)(Sub(f) menu(f).PerformClick())}
        all.AddRange(steps)
        all.Add(Upon(Of frmCareMain)(Sub(f) f.Close()))
        Assert.True(StartProgram(all.ToArray()))
    End Sub

    ''' <summary>
    ''' Builds click arguments with no sheet view. The tests raise them on a grid's CellClick or
    ''' CellDoubleClick and pass only the row, and sometimes the column, to select.
    ''' </summary>
    Private Shared Function Click(row As Integer, Optional column As Integer = 0) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, row, column, 0, 0, MouseButtons.Left, False, False)
    End Function

    ' A step that closes the save dialog of 엑셀 (Mono shows it as a form of its own).
    Private Shared Function CancelFileDialog() As UiStep
        ' Matched by full type name, the DialogForm nested in CommonDialog. Closing it dismisses
        ' the dialog without choosing a file.
        Return New UiStep With {.Matches = Function(f) f.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm", .Act = Sub(f) f.Close()}
    End Function

    Private Shared Sub AddVendor()
        ' Upserts by vender_auto, so vendor 0021 exists with an open end date however often this
        ' runs.
        Exec("REPLACE vender SET vender_auto = '0021', vender_nm = '서울지점', vender_nm2 = '', vender_saup = '', vender_ceo = '', vender_tel = '', vender_fax = '', vender_email = '', vender_upcode = '', vender_uptae = '', vender_upjong = '', vender_startymd = '20200101', vender_endymd = '99991231', vender_address = ''")
    End Sub

    <Fact>
    Public Sub BankAccountAddChangeDeleteAndMissingField()
        StartDb()
        ' Empties br so the row counts asserted below are exact.
        Exec("DELETE FROM br")
        FromMain(Function(m) m.btnPbAdd,
            Upon(Of frmCareBank)(Sub(f)
                                     f.txtCode.Text = "101" : f.txtBank.Text = "농협" : f.txtName.Text = "홍길동" : f.txtNumber.Text = "123-45"
                                     ' Saving a complete entry adds the one row checked next.
                                     f.btnSave.PerformClick()
                                     Assert.Equal(1, f.sprList.Sheets(0).RowCount)
                                     f.btnCancel.PerformClick()
                                     ' Clicking row 0 is expected to load the saved bank back into
                                     ' txtBank.
                                     Raise(f.sprList, "CellClick", Click(0))
                                     Assert.Equal("농협", f.txtBank.Text)
                                     f.txtBank.Text = "국민은행"
                                     ' Saved again on code 101, so the row is updated in place:
                                     ' one br row with the new bank name is expected.
                                     f.btnSave.PerformClick()
                                     f.btnCancel.PerformClick()
                                     ' Code 102 with no bank name: the save is refused with "은행명이
                                     ' 없습니다.." and br still holds one row.
                                     f.txtCode.Text = "102" : f.txtName.Text = "김" : f.txtNumber.Text = "9"
                                     f.btnSave.PerformClick()
                                 End Sub),
            Upon(Of frmCareBank)(Sub(f)
                                     Assert.Equal("국민은행", Sql("SELECT br_myung FROM br WHERE br_code = '101'").Rows(0)(0))
                                     Assert.Equal(1, Sql("SELECT * FROM br").Rows.Count)
                                     ' Selecting row 0 before 삭제 picks the row to delete, which
                                     ' leaves br empty.
                                     Raise(f.sprList, "CellClick", Click(0))
                                     f.btnDelete.PerformClick()
                                     Assert.Equal(0, f.sprList.Sheets(0).RowCount)
                                     f.btnExit.PerformClick()
                                 End Sub))
        Assert.Contains("은행명이 없습니다..", Messages)
        Assert.Equal(0, Sql("SELECT * FROM br").Rows.Count)
    End Sub
    <Fact>
    Public Sub VendorAddChangeDeleteWithImagesAndRefusedCodes()
        StartDb()
        ' Removing vendor 0012 and every venderlog row makes the A, U, D log sequence at the end
        ' exact.
        Exec("DELETE FROM vender WHERE vender_auto IN ('0012')")
        Exec("DELETE FROM venderlog")
        FromMain(Function(m) m.btnVender,
            Upon(Of frmCareAddVender)(Sub(f)
                                          Assert.True(f.CompanyInfoPanel.Enabled)
                                          ' A double-click on a column header loads no row.
                                          Raise(f.sprVender, "CellDoubleClick", New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, True, False))
                                          ' The code box stays enabled, showing that no vendor was
                                          ' loaded.
                                          Assert.True(f.txtCode.Enabled)
                                          ' 0000 and 9999 are refused on Leave. "12" is padded to
                                          ' four digits, "0012", which the next assert checks.
                                          For Each code In {"0000", "9999", "12"}
                                              f.txtCode.Text = code
                                              Raise(f.txtCode, "Leave", EventArgs.Empty)
                                          Next
                                          Assert.Equal("0012", f.txtCode.Text)
                                          f.txtVender.Text = "행복요양" : f.txtCeo.Text = "김대표" : f.txtSaup.Text = "123-45-67890"
                                          ' Two images of different widths, 8 and 16, so the
                                          ' stored vender_sign2 can be traced to pbox2.
                                          f.StampPictureBox.Image = New Bitmap(8, 8)
                                          f.pbox2.Image = New Bitmap(16, 8)
                                          f.btnSave.PerformClick()
                                          ' Saved with its default end date, it stays in the vendor lists (vender_endymd >= today) tomorrow.
                                          Assert.Equal(1, Sql("SELECT * FROM vender WHERE vender_auto = '0012' AND vender_endymd >= '" & Format(Today.AddDays(1), "yyyyMMdd") & "'").Rows.Count)
                                          ' Entering 12 again now names an existing code and is
                                          ' refused with "존재하는 코드입니다.". The log check expects no
                                          ' entry from the save that follows.
                                          f.txtCode.Text = "12"
                                          Raise(f.txtCode, "Leave", EventArgs.Empty)
                                          f.btnSave.PerformClick()
                                          ' Finds the saved vendor by its code in column 0.
                                          Dim row = Enumerable.Range(0, f.sprVender.Sheets(0).RowCount).First(Function(r) f.sprVender.Sheets(0).Cells(r, 0).Text = "0012")
                                          Raise(f.sprVender, "CellDoubleClick", Click(row))
                                          Assert.Equal("행복요양", f.txtVender.Text)
                                          Assert.NotNull(f.StampPictureBox.Image)
                                          f.txtCeo.Text = "이대표"
                                          f.btnSave.PerformClick()
                                          Assert.Equal("이대표", Sql("SELECT vender_ceo FROM vender WHERE vender_auto = '0012'").Rows(0)(0))
                                          ' vender_sign2 holds image bytes. Decoding them gives
                                          ' width 16, which identifies the pbox2 image.
                                          Dim img = CType(Sql("SELECT vender_sign2 FROM vender WHERE vender_auto = '0012'").Rows(0)(0), Byte())
                                          Assert.Equal(16, New Bitmap(New IO.MemoryStream(img)).Width)
                                          Raise(f.sprVender, "CellDoubleClick", Click(row))
                                          ' Answers the delete confirmation with Yes.
                                          Answers.Enqueue(DialogResult.Yes)
                                          f.btnDelete.PerformClick()
                                          f.btnExit.PerformClick()
                                      End Sub))
        Assert.Contains(Messages, Function(m) m.StartsWith("0000 코드는 사용 할 수 없는"))
        Assert.Contains(Messages, Function(m) m.StartsWith("9999 코드는 사용 할 수 없는"))
        Assert.Contains(Messages, Function(m) m.StartsWith("존재하는 코드입니다."))
        Assert.Equal(0, Sql("SELECT * FROM vender WHERE vender_auto = '0012'").Rows.Count)
        ' One add, one update and one delete, in vl_auto order.
        Assert.Equal({"A", "U", "D"}, Sql("SELECT vl_type FROM venderlog ORDER BY vl_auto").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub ManagerScreensUnlockOnlyWithSitePassword()
        ' A new member rather than ADMIN, so both panels start locked.
        StartTests.AddMember("boss9", "Care!2345")
        Dim enabled As New List(Of Boolean)
        ' Tries a wrong password, then SitePassword, each committed with Enter. The panel's
        ' Enabled state is recorded after each try.
        Dim unlock = Sub(box As TextBox, panel As Control)
                         For Each pass In {"wrong1", SitePassword}
                             box.Text = pass
                             Raise(box, "KeyDown", New KeyEventArgs(Keys.Enter))
                             enabled.Add(panel.Enabled)
                         Next
                     End Sub
        Assert.True(StartProgram(Login("boss9", "Care!2345"), Upon(Of frmCareMain)(Sub(f) f.btnVender.PerformClick()),
            Upon(Of frmCareAddVender)(Sub(f)
                                          unlock(f.txtManagerPass, f.CompanyInfoPanel)
                                          f.btnExit.PerformClick()
                                      End Sub),
            Upon(Of frmCareMain)(Sub(f) f.btnManagement.PerformClick()),
            Upon(Of frmCareUser)(Sub(f)
                                     unlock(f.txtManagerPass, f.pnlBon)
                                     f.btnExit.PerformClick()
                                 End Sub),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        ' For each screen: locked after the wrong password, unlocked after SitePassword.
        Assert.Equal({False, True, False, True}, enabled)
        ' One refusal message per screen.
        Assert.Equal(2, Messages.Where(Function(m) m = "패스워드가 맞지 않습니다.").Count())
    End Sub

    <Fact>
    Public Sub UserAddChangeResetDeleteAndLogs()
        StartDb()
        Exec("DELETE FROM member WHERE user_id = 'clerk1'")
        AddVendor()
        ' The current time to the second, written as the log date of each seeded row.
        Dim stamp = Format(Now, "yyyyMMddHHmmss")
        For Each log In {"loginlog ll", "snbaseinfolog sbil", "caresunaplog cl", "tongjangcarelog tl"}
            ' Each entry is "table prefix". For example, "loginlog ll" becomes DELETE FROM
            ' loginlog WHERE ll_user = 'clerk1'.
            Exec("DELETE FROM " & log.Split(" "c)(0) & " WHERE " & log.Split(" "c)(1) & "_user = 'clerk1'")
        Next
        ' One row per log table, so each 로그 tab is expected to find exactly one.
        Exec("INSERT INTO loginlog (ll_date, ll_user, ll_username, ll_status) VALUES ('" & stamp & "', 'clerk1', '직원1', '0')")
        Exec("INSERT INTO snbaseinfolog (sbil_date, sbil_user) VALUES ('" & stamp & "', 'clerk1')")
        Exec("INSERT INTO caresunaplog (cl_date, cl_user) VALUES ('" & stamp & "', 'clerk1')")
        Exec("INSERT INTO tongjangcarelog (tl_date, tl_user) VALUES ('" & stamp & "', 'clerk1')")
        ' Four counts, index 0 to 3, one per tab in sprs order.
        Dim found(3) As Integer
        FromMain(Function(m) m.btnManagement,
            Upon(Of frmCareUser)(Sub(f)
                                     f.txtUser.Text = "clerk1" : f.txtName.Text = "직원1" : f.txtPass.Text = "abc12"
                                     ' "abc12" is refused as weak, with the message asserted at
                                     ' the end. The stronger password is saved next.
                                     f.btnSave.PerformClick()
                                     f.txtPass.Text = "Care!2345"
                                     f.cmbVender.SelectedItem = "0021 | 서울지점"
                                     f.chk1.Checked = True
                                     f.btnSave.PerformClick()
                                     ' Saved with the screen's default 중지일자, the user can still log in tomorrow (refused from 중지일자 on).
                                     Assert.True(Format(Today.AddDays(1), "yyyyMMdd") < CStr(Sql("SELECT user_jungji FROM member WHERE user_id = 'clerk1'").Rows(0)(0)))
                                     Dim sh = f.sprUserList1.ActiveSheet
                                     Dim row = Enumerable.Range(0, sh.RowCount).First(Function(r) sh.Cells(r, 0).Text = "clerk1")
                                     Assert.Equal("서울지점", sh.Cells(row, sh.Columns("거래처명").Index).Text)
                                     ' A double-click on a column header loads no user.
                                     Raise(f.sprUserList1, "CellDoubleClick", New CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, True, False))
                                     Assert.True(f.txtUser.Enabled)
                                     ' Loads clerk1 into the form before its name and 중지일자 are
                                     ' changed.
                                     Raise(f.sprUserList1, "CellDoubleClick", Click(row))
                                     ' The dashed date text is expected back as eight digits in
                                     ' user_jungji.
                                     f.txtName.Text = "직원하나" : f.dtpJungji.Text = "2030-12-31"
                                     f.btnSave.PerformClick()
                                     ' Opens frmCarePassChange for the loaded user. The new
                                     ' password is expected stored as its SHA256 hash.
                                     f.btnChange.PerformClick()
                                 End Sub),
            Upon(Of frmCarePassChange)(Sub(f)
                                           f.txtNewPassword.Text = "New!23456"
                                           f.txtRePassword.Text = "New!23456"
                                           f.btnChange.PerformClick()
                                       End Sub),
            Upon(Of frmCareUser)(Sub(f) f.btnKita.PerformClick()),
            Upon(Of frmCareLog)(Sub(f)
                                    Dim sh = f.sprList.Sheets(0)
                                    ' Selects clerk1's row in the list before each tab is
                                    ' searched.
                                    sh.SetActiveCell(Enumerable.Range(0, sh.RowCount).First(Function(r) sh.Cells(r, sh.Columns("사용자").Index).Text = "clerk1"), 0)
                                    Dim sprs = {f.sprLogin, f.sprInformation, f.sprSunap, f.sprTong}
                                    ' Tab index i matches sprs(i).
                                    For i = 0 To 3
                                        f.tabList.SelectedTabIndex = i
                                        f.btnSearch.PerformClick()
                                        found(i) = sprs(i).Sheets(0).RowCount
                                    Next
                                    f.btnExcel.PerformClick()
                                End Sub),
            CancelFileDialog(),
            Upon(Of frmCareLog)(Sub(f) f.btnExit.PerformClick()),
            Upon(Of frmCareUser)(Sub(f)
                                     ' Deletes by the typed id. The member row is still expected
                                     ' afterwards, with user_dc "1".
                                     f.txtUser.Text = "clerk1"
                                     Answers.Enqueue(DialogResult.Yes)
                                     f.btnDelete.PerformClick()
                                     f.btnExit.PerformClick()
                                 End Sub))
        Assert.Contains(Messages, Function(m) m.StartsWith("입력하신 비밀번호가 보안에 취약합니다."))
        Dim u = Sql("SELECT * FROM member WHERE user_id = 'clerk1'").Rows(0)
        Assert.Equal(New Object() {"직원하나", "0021", "20301231", "T", "1"}, {u("user_name"), u("user_bu"), u("user_jungji"), u("user_etc1"), u("user_dc")})
        Assert.Equal(modCareLogin.passwordEncryption("SHA256", "New!23456"), u("user_pass"))
        Assert.Equal({1, 1, 1, 1}, found)
    End Sub
    <Fact>
    Public Sub PaymentListFillsMonthsAndArrearsForAYear()
        StartDb()
        ' This year; every seeded bill is for March of this year.
        Dim yy = Format(Today, "yyyy")
        AddVendor()
        Exec("DELETE FROM snbatch WHERE snb_chart = 'T0000001'")
        ' Vendor 0021, March: care 300,000, diapers 20,000, unpaid care 100,000.
        Exec("INSERT INTO snbatch (snb_itauto, snb_chart, snb_suname, snb_ibymd, snb_vender, snb_ym, snb_ymd, snb_fymd, snb_lymd, snb_carecheck, snb_dc, " &
             "snb_carekumak, snb_daiperkumak, snb_etckumak, snb_carerest, snb_daiperrest, snb_etcrest) VALUES " &
             "(1, 'T0000001', '김환자', '" & yy & "0301', '0021', '" & yy & "03', '" & yy & "0331', '" & yy & "0301', '" & yy & "0331', '1', '0', 300000, 20000, 0, 100000, 0, 0)")
        ' A discharged patient who paid 200,000 of 300,000 on the 10th of March.
        Exec("DELETE FROM it WHERE it_auto = 904", "cs2002")
        ' Host row for a patient discharged on the 15th. It passes Exec the extra "cs2002"
        ' argument, like the delete before it.
        Exec("INSERT INTO it (it_auto, it_chart, it_suname, it_sex, it_ibymd, it_teymd, it_bscode, it_gubun) VALUES (904, 'T0000004', '최퇴원', 'F', '" & yy & "0201', '" & yy & "0315', '0101', '2')", "cs2002")
        Exec("DELETE FROM snbatch WHERE snb_chart = 'T0000004'")
        ' A March bill of 300,000 with 100,000 still unpaid.
        Exec("INSERT INTO snbatch (snb_itauto, snb_chart, snb_suname, snb_ibymd, snb_vender, snb_ym, snb_ymd, snb_fymd, snb_lymd, snb_carecheck, snb_dc, snb_carekumak, snb_carerest) " &
             "VALUES (904, 'T0000004', '최퇴원', '" & yy & "0201', '0021', '" & yy & "03', '" & yy & "0315', '" & yy & "0301', '" & yy & "0315', '1', '0', 300000, 100000)")
        ' INSERT ... SELECT takes snb_auto from the bill just inserted, recording 200,000 paid in
        ' cash on the 10th.
        Exec("INSERT INTO snbatchlist (snbl_snbauto, snbl_section, snbl_seq, snbl_snymd, snbl_dc, snbl_carekumak, snbl_carecashkumak) " &
             "SELECT snb_auto, '1', 1, '" & yy & "0310', '0', 300000, 200000 FROM snbatch WHERE snb_chart = 'T0000004'")
        Dim cells As New List(Of String)
        FromMain(Function(m) m.btnBatchList,
            Upon(Of frmCarePaymentList)(Sub(f)
                                            f.cmbVender.SelectedItem = "0021 | 서울지점"
                                            f.btnSearch.PerformClick()
                                            Dim sh = f.sprList.Sheets(0)
                                            Dim row = Enumerable.Range(0, sh.RowCount).First(Function(r) sh.Cells(r, sh.Columns("차트번호").Index).Text = "T0000001")
                                            For Each c In {"간병비(대상)3", "기저귀(대상)3", "미납금액(케어)3", "간병비(현재미납케어)"}
                                                cells.Add(sh.Cells(row, sh.Columns(c).Index).Text)
                                            Next
                                            ' rest() rereads the grid on every call, so it
                                            ' reflects the latest 검색. It throws if T0000004 is not
                                            ' listed.
                                            Dim rest = Function() sh.Cells(Enumerable.Range(0, sh.RowCount).First(Function(r) sh.Cells(r, 0).Text = "T0000004"), sh.Columns("간병비(현재미납케어)").Index).Text
                                            cells.Add(rest())
                                            ' 퇴원미납 is expected to list T0000004 and leave out
                                            ' T0000001, giving "True,False".
                                            f.chkTewonMinap.Checked = True
                                            f.btnSearch.PerformClick()
                                            Dim charts = Enumerable.Range(0, sh.RowCount).Select(Function(r) sh.Cells(r, sh.Columns("차트번호").Index).Text).ToList()
                                            cells.Add(charts.Contains("T0000004") & "," & charts.Contains("T0000001"))
                                            f.chkNotNextYear.Checked = True
                                            ' Worked case: as of the 5th nothing is paid, so
                                            ' 300,000 is unpaid. As of the 20th the 200,000 paid
                                            ' on the 10th counts, leaving 100,000. The False
                                            ' prefix records that 퇴원미납 is no longer ticked at
                                            ' these searches.
                                            For Each day In {5, 20}
                                                f.dtpYmd.Value = New Date(CInt(yy), 3, day)
                                                f.btnSearch.PerformClick()
                                                cells.Add(CBool(f.chkTewonMinap.Checked) & rest())
                                            Next
                                            Answers.Enqueue(DialogResult.Yes)
                                            f.btnPrint.PerformClick()
                                            ' 취소 is expected to empty the list, recorded as "0".
                                            f.btnCancel.PerformClick()
                                            cells.Add(CStr(sh.RowCount))
                                            ' Export; the next step closes its save dialog.
                                            f.btnExcel.PerformClick()
                                        End Sub),
            CancelFileDialog(),
            Upon(Of frmCarePaymentList)(Sub(f) f.btnExit.PerformClick()))
        Assert.Equal({"300,000", "20,000", "100,000", "100,000", "100,000", "True,False", "False300,000", "False100,000", "0"}, cells)
        Assert.Contains("출력하시겠습니까?", Messages)
    End Sub
    <Fact>
    Public Sub CarePaymentListByDatesChartAndVendor()
        StartDb()
        AddVendor()
        Exec("DELETE FROM snbatch WHERE snb_chart = 'T0000002'")
        ' One March bill; its snb_auto links the two payments below.
        Exec("INSERT INTO snbatch (snb_itauto, snb_chart, snb_suname, snb_ibymd, snb_vender, snb_ym, snb_fymd, snb_lymd, snb_carecheck, snb_dc, snb_carekumak) " &
             "VALUES (2, 'T0000002', '이환자', '20250301', '0021', '202503', '20250301', '20250331', '1', '0', 300000)")
        Dim auto = Sql("SELECT snb_auto FROM snbatch WHERE snb_chart = 'T0000002'").Rows(0)(0)
        ' Clears earlier payments on this pay day, so only the two below are listed.
        Exec("DELETE FROM snbatchlist WHERE snbl_snymd = '20250410'")
        For seq = 1 To 2
            ' seq 1 pays 100,000 and seq 2 pays 200,000 in cash, both on the same day.
            Exec("INSERT INTO snbatchlist (snbl_snbauto, snbl_section, snbl_seq, snbl_snymd, snbl_dc, snbl_carekumak, snbl_carecashkumak) VALUES (" & auto & ", '1', " & seq & ", '20250410', '0', 300000, " & seq * 100000 & ")")
        Next
        Dim dates As New List(Of String)
        FromMain(Function(m) m.btnBatchCareList,
            Upon(Of frmCarePaymentCareList)(Sub(f)
                                                f.StartDatePicker.Value = New Date(2025, 4, 10) : f.EndDatePicker.Value = New Date(2025, 4, 10)
                                                f.txtChart.Text = "T0000002"
                                                f.cmbVender.SelectedItem = "0021 | 서울지점"
                                                ' Worked case: with chkOverLap off, the second row's
                                                ' repeated 수납일자 is blank ("/200,000"). With it on,
                                                ' both rows show the day.
                                                For Each overlap In {False, True}
                                                    f.chkOverLap.Checked = overlap
                                                    f.btnSearch.PerformClick()
                                                    Dim sh = f.sprList.Sheets(0)
                                                    ' Each search is recorded as day/cash pairs joined
                                                    ' with commas.
                                                    dates.Add(String.Join(",", Enumerable.Range(0, sh.RowCount).Select(Function(r) sh.Cells(r, sh.Columns("수납일자").Index).Text & "/" & sh.Cells(r, sh.Columns("현금금액(간병비)").Index).Text)))
                                                Next
                                                Answers.Enqueue(DialogResult.Yes)
                                                f.btnPrint.PerformClick()
                                                f.btnExcel.PerformClick()
                                            End Sub),
            CancelFileDialog(),
            Upon(Of frmCarePaymentCareList)(Sub(f) f.btnExit.PerformClick()))
        Assert.Equal({"2025-04-10/100,000,/200,000", "2025-04-10/100,000,2025-04-10/200,000"}, dates)
        Assert.Contains("출력하시겠습니까?", Messages)
    End Sub
    ' 선납금추가 of 500,000 for a patient and its 선납금환불 on the main window: the list shows the
    ' deposit with the refund and the refund's memo.
    <Fact>
    Public Sub AdvanceListShowsDepositsWithRefundsAndMemos()
        ' A host patient only; no care agreement is needed here.
        AddHostPatient("00000903", "박환자", "20250101")
        ' Removes earlier deposits, so row 0 of the list belongs to this test.
        Exec("DELETE FROM snbatchmoney WHERE snbm_chart = '00000903'")
        Dim cells As New List(Of String)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(m)
                                     MainMenuTests.SelectPatient(m, "00000903")
                                     ' The frmCareSeonnap step below adds 500,000. The Yes answers
                                     ' 선납금환불's confirmation, which is expected to refund all
                                     ' 500,000 and leave 0.
                                     m.btnPSunap.PerformClick()
                                     Answers.Enqueue(DialogResult.Yes)
                                     m.btnPSunapDel.PerformClick()
                                     m.btnAdvenceList.PerformClick()
                                 End Sub),
            Upon(Of frmCareSeonnap)(Sub(d)
                                        d.txtCashKumak.Text = "500,000"
                                        d.btnAdd.PerformClick()
                                    End Sub),
            Upon(Of frmCareAdvanceList)(Sub(f)
                                            f.txtChart.Text = "00000903"
                                            f.btnSearch.PerformClick()
                                            Dim sh = f.sprList.Sheets(0)
                                            ' Reads row 0 column by column, in the order of the
                                            ' expected array.
                                            For Each c In {"수진자명", "입금일자", "입금금액", "입금비고", "출금일자", "출금금액", "남은금액"}
                                                cells.Add(sh.Cells(0, sh.Columns(c).Index).Text)
                                            Next
                                            Answers.Enqueue(DialogResult.Yes)
                                            f.btnPrint.PerformClick()
                                            f.btnExcel.PerformClick()
                                        End Sub),
            CancelFileDialog(),
            Upon(Of frmCareAdvanceList)(Sub(f) f.btnExit.PerformClick()),
            Upon(Of frmCareMain)(Sub(f) f.Close())))
        ' The grid shows days as yyyy-MM-dd; the deposit and the refund both fall on today.
        Dim day = Format(Today, "yyyy-MM-dd")
        Assert.Equal({"박환자", day, "500,000", "선납금 환불", day, "500,000", "0"}, cells)
        Assert.Contains("출력하시겠습니까?", Messages)
    End Sub
End Class
