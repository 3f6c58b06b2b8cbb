' From the start to the main window.
<Collection("program")>
Public Class StartTests
    ''' <summary>
    ''' The member is deleted before being inserted, so calling this again resets the password and
    ''' clears a lock. The password is stored through the same SHA256 passwordEncryption the
    ''' password test compares against, with staff part '9', an end date far in the future and
    ''' user_lock '0'.
    ''' </summary>
    Public Shared Sub AddMember(id As String, password As String)
        StartDb()
        Exec("DELETE FROM member WHERE user_id = '" & id & "'")
        Exec("INSERT INTO member (user_id, user_pass, user_name, user_bu, user_part, user_jungji, user_etc1, user_etc2, user_etc3, user_lock) " &
             "VALUES ('" & id & "', '" & modCareLogin.passwordEncryption("SHA256", password) & "', '직원', '0000', '9', '99991231', 'T', 'T', 'T', '0')")
    End Sub

    <Fact>
    Public Sub StartCreatesCareDatabaseAndShowsLogin()
        ' The care database is dropped through the cs2002 connection, so the fresh start has to
        ' create it again.
        StartDb()
        Exec("DROP DATABASE care", "cs2002")
        StartDb(fresh:=True)
        ' Cancelling at the login window makes StartProgram return False, but only after the
        ' tables have been created.
        Assert.False(StartProgram(Upon(Of frmCareLogin)(Sub(f) f.btnCancel.PerformClick())))
        Dim tables = Sql("SHOW TABLES").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
        For Each name In modCareMain.TableList.Concat({"conversion"})
            Assert.Contains(name, tables)
        Next
        ' conversion holds one cv_dc '0' row per entry in TableList.
        Assert.Equal(modCareMain.TableList.Length, Sql("SELECT * FROM conversion WHERE cv_dc = '0'").Rows.Count)
    End Sub

    <Fact>
    Public Sub AdminReachesMainWindowTitledWithVersion()
        Dim title As String = ""
        Assert.True(StartProgram(Login("admin", SitePassword), Upon(Of frmCareMain)(Sub(f)
                                                                                          title = f.Text
                                                                                          f.Close()
                                                                                      End Sub)))
        Assert.Contains("EvraVo", title)
        Assert.Contains("Ver. 1.0.0.0", title)
    End Sub

    <Fact>
    Public Sub MemberLogsInAndIsLockedAfterFiveWrongPasswords()
        AddMember("nurse1", "Care!2345")
        ' The login log is emptied so the counts below cover only this test's attempts.
        Exec("DELETE FROM loginlog")
        Dim steps As New List(Of UiStep)
        ' Five failed logins in a row lock the account, show the lock message and log five rows
        ' with status '1'.
        For i = 1 To 5 : steps.Add(Login("nurse1", "wrong" & i)) : Next
        steps.Add(Upon(Of frmCareLogin)(Sub(f) f.btnCancel.PerformClick()))
        Assert.False(StartProgram(steps.ToArray()))
        Assert.Contains(Messages, Function(m) m.Contains("5회이상 발생하여"))
        Assert.Equal("1", Sql("SELECT user_lock FROM member WHERE user_id = 'nurse1'").Rows(0)(0))
        Assert.Equal(5, Sql("SELECT * FROM loginlog WHERE ll_status = '1' AND ll_user = 'nurse1'").Rows.Count)

        ' Re-adding the member unlocks it, and the successful login then logs one row with status
        ' '0'.
        AddMember("nurse1", "Care!2345")
        Dim title As String = ""
        Assert.True(StartProgram(Login("nurse1", "Care!2345"), Upon(Of frmCareMain)(Sub(f)
                                                                                          title = f.Text
                                                                                          f.Close()
                                                                                      End Sub)))
        Assert.Contains("EvraVo", title)
        Assert.Equal(1, Sql("SELECT * FROM loginlog WHERE ll_user = 'nurse1' AND ll_status = '0'").Rows.Count)
    End Sub

    <Fact>
    Public Sub PasswordChangeFromLoginLink()
        AddMember("nurse2", "Care!2345")
        Assert.False(StartProgram(
            Upon(Of frmCareLogin)(Sub(f)
                                      f.txtUserID.Text = "nurse2"
                                      Raise(f.lbChangePassword, "Click", EventArgs.Empty)
                                  End Sub),
            Upon(Of frmCarePassChange)(Sub(f)
                                           f.txtOldPassword.Text = "Care!2345"
                                           ' A confirmation that differs in case, then a password of letters and digits only, are refused.
                                           For Each typed In {"New!23456/new!23456", "newpass12/newpass12", "New!23456/New!23456"}
                                               f.txtNewPassword.Text = typed.Split("/"c)(0)
                                               f.txtRePassword.Text = typed.Split("/"c)(1)
                                               f.btnChange.PerformClick()
                                           Next
                                       End Sub),
            Upon(Of frmCareLogin)(Sub(f) f.btnCancel.PerformClick())))
        Assert.Contains(Messages, Function(m) m.Contains("서로 다릅니다"))
        Assert.Contains(Messages, Function(m) m.Contains("3가지 이상"))
        Assert.Contains(Messages, Function(m) m.Contains("비밀번호가 변경되었습니다"))
        Assert.Equal(modCareLogin.passwordEncryption("SHA256", "New!23456"),
                     Sql("SELECT user_pass FROM member WHERE user_id = 'nurse2'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub UpdateCheckReplacesTheExeWhenTheServerHasANewerOne()
        StartDb()
        Dim exe = IO.Path.Combine(Application.StartupPath, "EvraVo.exe")
        ' A copy of the program's own assembly stands in as the installed exe, so its file version
        ' is the built one.
        IO.File.Copy(GetType(modCareMain).Assembly.Location, exe, True)
        Dim packed As New IO.MemoryStream
        ' leaveOpen True keeps packed usable after the GZip stream is disposed, and the Using has
        ' to end before ToArray so the compressed data is complete.
        Using z As New IO.Compression.GZipStream(packed, IO.Compression.CompressionMode.Compress, True)
            Dim b = IO.File.ReadAllBytes(exe)
            z.Write(b, 0, b.Length)
        End Using
        Exec("DELETE FROM eclickfiles", "cpm")
        ' The server row carries a higher version than the built one and a fixed timestamp, which
        ' the replaced file's last-write time must match afterwards.
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand("INSERT INTO eclickfiles VALUES ('EvraVo.exe', '', '9.0.0.0', '2026-01-02 03:04:05', @f)", myCon)
            cmd.Parameters.AddWithValue("@f", packed.ToArray())
            cmd.ExecuteNonQuery()
        End Using
        Try
            ' After replacing the exe the program reports the update and ends without a login, so
            ' StartProgram returns False. The Finally removes the row so later starts don't update
            ' again.
            Assert.False(StartProgram())
        Finally
            Exec("DELETE FROM eclickfiles", "cpm")
        End Try
        Assert.Contains(Messages, Function(m) m.Contains("프로그램이 업데이트 되었습니다"))
        Assert.Equal(New Date(2026, 1, 2, 3, 4, 5), IO.File.GetLastWriteTime(exe))
        ' The file version is unchanged, because the bytes written are the same assembly.
        Assert.Equal("1.0.0.0", FileVersionInfo.GetVersionInfo(exe).FileVersion)
    End Sub

    <Fact>
    Public Sub IdleTimeLogsOutToTheLoginWindow()
        Dim countdown As String = ""
        Dim main As frmCareMain = Nothing
        ' Escape closes the login window without a login, and the program ends as with 취소.
        Assert.True(StartProgram(Login("ADMIN", SitePassword),
            Upon(Of frmCareMain)(Sub(f)
                                     main = f
                                     ' The pause and DoEvents let the idle timer update the
                                     ' countdown label.
                                     Threading.Thread.Sleep(600)
                                     Application.DoEvents()
                                     countdown = f.lbLogOut.Text
                                     ' Setting the private AutoLogout_Min field to 0 makes the
                                     ' idle limit already passed, so the main window hides and the
                                     ' login window reappears.
                                     f.GetType().GetField("AutoLogout_Min", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, 0)
                                 End Sub),
            Upon(Of frmCareLogin)(Sub(f) Raise(f, "KeyDown", New KeyEventArgs(Keys.Escape)))))
        Assert.StartsWith("로그아웃까지 남은 시간: ", countdown)
        Assert.False(main.Visible)
    End Sub
End Class
