' Issue 8, items 1-5: the main window's patient list, payment, receipt, deposits and vendor change.
Imports FarPoint.Win.Spread

<Collection("program")>
Public Class MainWindowTests
    Private Shared ReadOnly Today8 As String = Format(Now, "yyyyMMdd")
    Private Shared ReadOnly Ib8 As String = Format(Now.AddDays(-40), "yyyyMMdd")

    ' Two patients in the host database: 박순자 (00009001) in hospital with an agreement note and two
    ' unpaid bills and one paid bill due today; 김철수 (00009002) discharged today with one unpaid bill.
    Private Shared Sub Seed(Optional deposit As Double = 0)
        StartDb()
        For Each t In {"it", "ich", "wj", "bsh"} : Exec("DELETE FROM " & t, "cs2002") : Next
        For Each t In {"snbatch", "snbaseinfo", "snbatchmoney", "snbatchlist", "caresunap", "caresunaplog", "snbatchlog",
                       "tongjangcare", "tongjangcarelog", "sbmoney", "vender", "br"}
            Exec("DELETE FROM " & t)
        Next
        Dim yesterday = Format(Now.AddDays(-1), "yyyyMMdd")
        Exec("INSERT INTO it (it_auto, it_chart, it_ibymd, it_teymd, it_gubun, it_suname, it_sex, it_birthday, it_bscode, it_chamgo) VALUES " &
             "(9001, '00009001', '" & Ib8 & "', '', '1', '박순자', 'F', '19400101', '030102001', '낙상주의'), " &
             "(9002, '00009002', '" & Ib8 & "', '" & Today8 & "', '2', '김철수', 'M', '19450101', '030202001', '')", "cs2002")
        Exec("INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_startymd, ch_endymd, ch_jabo, ch_saup, ch_yuhyung, ch_etc2) VALUES " &
             "(9001, '00009001', '" & Ib8 & "', '" & Ib8 & "', '', '0', '1', '04', '1'), " &
             "(9002, '00009002', '" & Ib8 & "', '" & Ib8 & "', '" & yesterday & "', '0', '1', '04', '1')", "cs2002")
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES ('00009001', '박순자', 'F', '19400101'), ('00009002', '김철수', 'M', '19450101')", "cs2002")
        Exec("INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (9001, '00009001', '" & Ib8 & "', '" & Ib8 & "', '030102001'), " &
             "(9002, '00009002', '" & Ib8 & "', '" & Ib8 & "', '030202001')", "cs2002")
        Exec("INSERT INTO snbaseinfo (sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_kind, sinfo_carekumak, sinfo_chamgo) VALUES " &
             "(9001, '00009001', '" & Ib8 & "', '" & Ib8 & "', '1', 300000, '보호자 연락 요망')")
        AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Ib8, Format(Now.AddDays(-11), "yyyyMMdd"), 300000, 50000, "0")
        AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Format(Now.AddDays(-10), "yyyyMMdd"), yesterday, 200000, 0, "0")
        AddBill(9001, "00009001", "박순자", "F", "85", "030102001", Format(Now.AddDays(-70), "yyyyMMdd"), Format(Now.AddDays(-41), "yyyyMMdd"), 100000, 0, "2")
        AddBill(9002, "00009002", "김철수", "M", "80", "030202001", Ib8, yesterday, 150000, 0, "0")
        If deposit > 0 Then
            Exec("INSERT INTO snbatchmoney (snbm_section, snbm_kind, snbm_itauto, snbm_chart, snbm_ymd, snbm_check, snbm_depositkumak, snbm_depositrest) " &
                 "VALUES ('0', '2', 9001, '00009001', '" & Ib8 & "', '0', " & deposit & ", " & deposit & ")")
        End If
    End Sub

    ' A bill (care.snbatch) due today under vendor 9999; check "2" is a paid one.
    Private Shared Sub AddBill(itAuto As Integer, chart As String, name As String, sex As String, age As String, room As String,
                               fymd As String, lymd As String, care As Double, daiper As Double, check As String)
        Dim rest = If(check = "2", 0, 1)
        Exec("INSERT INTO snbatch (snb_itauto, snb_carecheck, snb_vender, snb_saup, snb_weibgu, snb_chart, snb_yuhyung, snb_jinchal, snb_ymd, snb_ibymd, " &
             "snb_ym, snb_fymd, snb_lymd, snb_suname, snb_sex, snb_age, snb_bscode, snb_jongbl, snb_kind, snb_carekumak, snb_daiperkumak, snb_etckumak, " &
             "snb_caretotal, snb_carerest, snb_daiperrest, snb_etcrest, snb_carelast) VALUES (" & itAuto & ", '" & check & "', '9999', '1', '1', '" & chart & "', '04', '01', '" &
             Today8 & "', '" & Ib8 & "', '" & Left(fymd, 6) & "', '" & fymd & "', '" & lymd & "', '" & name & "', '" & sex & "', '" & age & "', '" & room & "', '1', '1', " &
             care & ", " & daiper & ", 0, " & (care + daiper) & ", " & care * rest & ", " & daiper * rest & ", 0, '')")
    End Sub

    Private Shared Function Click(row As Integer, Optional column As Integer = 1, Optional button As MouseButtons = MouseButtons.Left,
                                  Optional header As Boolean = False) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, row, column, 0, 0, button, header, False)
    End Function

    ' Lists today's due patients and picks 박순자.
    Private Shared Sub PickPatient(f As frmCareMain)
        f.cmbSection.SelectedIndex = 0
        Dim list = f.sprList.Sheets(0)
        Dim r = Enumerable.Range(0, list.RowCount).First(Function(i) CStr(list.Cells(i, list.Columns("차트번호").Index).Value) = "00009001")
        list.SetActiveCell(r, 1)
        Raise(f.sprList, "CellClick", Click(r))
    End Sub

    Private Shared Function Cell(sheet As SheetView, row As Integer, column As String) As String
        Return CStr(sheet.Cells(row, sheet.Columns(column).Index).Value)
    End Function

    Private Shared Sub Leave(box As Control)
        Harness.Invoke(box, "OnLeave", EventArgs.Empty)
    End Sub

    ' Job 1: sections, sheets, vendor options, a patient's header and bills, header sort and search.
    <Fact>
    Public Sub PatientListSectionsSheetsAndHeader()
        Seed()
        Dim counts As New Dictionary(Of String, String)
        Dim batchRows As String = "", doneRows As String = "", sortedFirst As String = "", found As String = ""
        Dim header As New List(Of String)
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     Dim list = f.sprList.Sheets(0)
                                     For i = 0 To 5
                                         f.cmbSection.SelectedIndex = i
                                         counts(CStr(i)) = String.Join(",", Enumerable.Range(0, list.RowCount).Select(Function(r) Cell(list, r, "수진자명")))
                                     Next
                                     f.chkUnkonwn.Checked = True
                                     counts("미등록") = f.cmbVender.Text & ":" & list.RowCount
                                     PickPatient(f)
                                     header.AddRange({f.txtChart.Text, f.txtSuname.Text, f.txtSexNai.Text, f.txtIbYmd.Text, f.txtBscode.Text,
                                                      f.txtAdvanceKumak.Text, f.txtCareRest.Text, f.txtItChamgo.Text, f.txtBaseChamgo.Text})
                                     batchRows = f.sprBatch.Sheets(0).RowCount & ":" & Cell(f.sprBatch.Sheets(0), 0, "미납(간병비)")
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
End Class
