' Issue 10: the lists under 기타 and the vendor and user screens under 관리, opened from the main window.
Imports FarPoint.Win.Spread

<Collection("program")>
Public Class ListTests
    ' Opens a screen from the main window by its menu item, plays the user there, then closes the main window.
    Private Shared Sub FromMain(menu As Func(Of frmCareMain, DevComponents.DotNetBar.ButtonItem), ParamArray steps() As UiStep)
        Dim all As New List(Of UiStep) From {Login("ADMIN", SitePassword), Upon(Of frmCareMain)(Sub(f) menu(f).PerformClick())}
        all.AddRange(steps)
        all.Add(Upon(Of frmCareMain)(Sub(f) f.Close()))
        Try
            Assert.True(StartProgram(all.ToArray()))
        Finally
            IO.File.WriteAllLines("/tmp/wt10msgs.txt", Messages)
        End Try
    End Sub

    Private Shared Function Click(row As Integer, Optional column As Integer = 0) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, row, column, 0, 0, MouseButtons.Left, False, False)
    End Function

    ' A step that closes the save dialog of 엑셀 (Mono shows it as a form of its own).
    Private Shared Function CancelFileDialog() As UiStep
        Return New UiStep With {.Matches = Function(f) f.GetType().Name.Contains("FileDialog"), .Act = Sub(f) f.Close()}
    End Function

    <Fact>
    Public Sub BankAccountAddChangeDeleteAndMissingField()
        StartDb()
        Exec("DELETE FROM br")
        FromMain(Function(m) m.btnPbAdd,
            Upon(Of frmCareBank)(Sub(f)
                                     f.txtCode.Text = "101" : f.txtBank.Text = "농협" : f.txtName.Text = "홍길동" : f.txtNumber.Text = "123-45"
                                     f.btnSave.PerformClick()
                                     Assert.Equal(1, f.sprList.Sheets(0).RowCount)
                                     f.btnCancel.PerformClick()
                                     Raise(f.sprList, "CellClick", Click(0))
                                     Assert.Equal("농협", f.txtBank.Text)
                                     f.txtBank.Text = "국민은행"
                                     f.btnSave.PerformClick()
                                     f.btnCancel.PerformClick()
                                     f.txtCode.Text = "102" : f.txtName.Text = "김" : f.txtNumber.Text = "9"
                                     f.btnSave.PerformClick()
                                 End Sub),
            Upon(Of frmCareBank)(Sub(f)
                                     Assert.Equal("국민은행", Sql("SELECT br_myung FROM br WHERE br_code = '101'").Rows(0)(0))
                                     Assert.Equal(1, Sql("SELECT * FROM br").Rows.Count)
                                     Raise(f.sprList, "CellClick", Click(0))
                                     f.btnDelete.PerformClick()
                                     Assert.Equal(0, f.sprList.Sheets(0).RowCount)
                                     f.btnExit.PerformClick()
                                 End Sub))
        Assert.Contains("은행명이 없습니다..", Messages)
        Assert.Equal(0, Sql("SELECT * FROM br").Rows.Count)
    End Sub
End Class
