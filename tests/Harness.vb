' Test helpers: the settings and database the program starts on, and a driver that plays the
' user at the program's windows and message boxes.
Imports System.Reflection
Imports MySql.Data.MySqlClient

Public Module Harness
    Public Const SitePassword As String = "ADMIN1234"
    Public Messages As New List(Of String)
    Public Answers As New Queue(Of DialogResult)
    Private started As Boolean
    ' The MariaDB port; EVRAVO_DB_PORT lets a second server on this machine serve a second checkout.
    Public ReadOnly DbPort As String = If(Environment.GetEnvironmentVariable("EVRAVO_DB_PORT"), "3306")

    Public Class UiStep
        Public Matches As Func(Of Form, Boolean)
        Public Act As Action(Of Form)
    End Class

    ' A step taken when the topmost open window is a T.
    Public Function Upon(Of T As Form)(act As Action(Of T)) As UiStep
        Return New UiStep With {.Matches = Function(f) TypeOf f Is T, .Act = Sub(f) act(DirectCast(f, T))}
    End Function

    ' Writes EvraVo.ini beside the program's libraries (as start.sh does beside the exe), then runs
    ' the start of Sub Main: settings, connection, care database and tables.
    Public Sub StartDb(Optional fresh As Boolean = False)
        If Not fresh AndAlso started AndAlso myCon IsNot Nothing AndAlso myCon.State = ConnectionState.Open Then Return
        Dim dir = IO.Path.GetDirectoryName(GetType(modCommon).Assembly.Location)
        IO.File.WriteAllLines(IO.Path.Combine(dir, "EvraVo.ini"), {"Server=127.0.0.1", "Port=" & DbPort, "UserID=evravo",
            "DbPassword=evravo", "DBDir=cs2002", "UserDir=127.0.0.1", "SitePassword=" & SitePassword, "DBEtc=",
            "Setup118=", "Setup199=", "SangHo=테스트요양병원"}, Text.Encoding.UTF8)
        Assert.True(DbConLoad(True))
        started = True
        ' The update server on this machine, as start.sh writes it into EvraVo.exe.config (Mono
        ' reads settings from the test host's own config).
        With galriVan.My.MySettings.Default
            .Item("UpdateServer") = "127.0.0.1" : .Item("UpdatePort") = DbPort
            .Item("UpdateUser") = "evravo" : .Item("UpdatePassword") = "evravo"
        End With
        Exec("INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES ('00', '001', '테스트요양병원')", "cs2002")
        For Each name In {"DBCreate", "TableNumCreate", "SaveConversion"}
            GetType(modCareMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        Next
    End Sub

    ' The rest of Sub Main (which takes the test host's arguments for its program name): the
    ' update check and login, then the main window, each as in a new process.
    Public Function StartProgram(ParamArray steps() As UiStep) As Boolean
        StartDb()
        modCareLogin.userR = New cspVarSetup.clsVarSetup.userRecord
        modCareLogin.LogoutChk = False
        Rights = New RightCheck
        Dim loaded As Boolean
        Drive(Sub()
                  loaded = CBool(Invoke(GetType(modCareMain), "FirstLoad", "케어수납"))
                  If loaded Then Invoke(GetType(modCareMain), "ProgramRun", "케어수납")
              End Sub, steps)
        Return loaded
    End Function

    ' Logs in at the login window.
    Public Function Login(id As String, password As String) As UiStep
        Return Upon(Of frmCareLogin)(Sub(f)
                                         f.txtUserID.Text = id
                                         f.txtPassword.Text = password
                                         f.btnOk.PerformClick()
                                     End Sub)
    End Function

    ' A patient admitted on ibymd in the host tables (wj, it, ich, bsh), any earlier rows of that
    ' chart there removed. Returns it_auto.
    Public Function AddHostPatient(chart As String, name As String, ibymd As String) As Long
        For Each t In {"it WHERE it_chart", "ich WHERE ch_chart", "wj WHERE wj_chart", "bsh WHERE bsh_chart"}
            Exec("DELETE FROM " & t & " = '" & chart & "'", "cs2002")
        Next
        Exec("INSERT INTO wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES ('" & chart & "', '" & name & "', 'F', '19400101')", "cs2002")
        Exec("INSERT INTO it (it_chart, it_ibymd, it_suname, it_sex, it_birthday, it_bscode, it_jinchal) VALUES ('" & chart & "', '" & ibymd & "', '" & name & "', 'F', '19400101', '0301', '01')", "cs2002")
        Dim itAuto = CLng(Sql("SELECT MAX(it_auto) FROM it WHERE it_chart = '" & chart & "'", "cs2002").Rows(0)(0))
        Exec("INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_startymd, ch_saup, ch_yuhyung, ch_etc2) VALUES (" & itAuto & ", '" & chart & "', '" & ibymd & "', '" & ibymd & "', '1', '11', '1')", "cs2002")
        Exec("INSERT INTO bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_ymd, bsh_jinchal, bsh_bscode) VALUES (" & itAuto & ", '" & chart & "', '" & ibymd & "', '" & ibymd & "', '01', '0301')", "cs2002")
        Return itAuto
    End Function

    ' Printing lands in ~/PDF through cups-pdf: the files there now, and the newest file once
    ' there are more than before (waiting up to `seconds`).
    Private ReadOnly PdfDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Public Function PdfCount() As Integer
        Return If(IO.Directory.Exists(PdfDir), IO.Directory.GetFiles(PdfDir).Length, 0)
    End Function

    Public Function WaitForPdf(before As Integer, Optional seconds As Integer = 20) As String
        Dim clock = Stopwatch.StartNew()
        While clock.Elapsed.TotalSeconds < seconds AndAlso PdfCount() <= before
            Threading.Thread.Sleep(250)
        End While
        Assert.True(PdfCount() > before, "nothing printed")
        Return New IO.DirectoryInfo(PdfDir).GetFiles().OrderBy(Function(p) p.LastWriteTime).Last().FullName
    End Function

    ' Mono's file dialogs are forms of their own: type the file's full path in the name box and
    ' press Open or Save.
    Public Sub AnswerFileDialog(w As Form, path As String)
        Dim all = AllControls(w).ToList()
        Dim box = all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        box.Text = path
        all.OfType(Of Button)().First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
    End Sub

    Public Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each g In AllControls(k) : Yield g : Next
        Next
    End Function

    Public Function Sql(query As String, Optional db As String = "care") As DataTable
        StartDb()
        Return My_SELECT(myCon, query, db)
    End Function

    Public Sub Exec(query As String, Optional db As String = "care")
        StartDb()
        Using cmd As New MySqlCommand(query, myCon)
            If myCon.Database <> db Then myCon.ChangeDatabase(db)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs action; meanwhile a timer on the same thread answers each message box from Answers (OK
    ' when empty), recording its text in Messages, and takes each step in turn when the topmost
    ' window fits it. After the time limit every open window is closed.
    Public Sub Drive(action As Action, ParamArray steps() As UiStep)
        Dim n As Integer = 0
        ' The windows open when each step still running was taken, innermost on top. A window among
        ' them waits until that step returns: under Mono, a main window closed while the loop of a
        ' dialog just closed still runs leaves Application.Run waiting with no window.
        Dim running As New Stack(Of List(Of Form))
        Messages.Clear()
        Dim clock = Stopwatch.StartNew()
        Dim t As New Timer With {.Interval = 60}
        AddHandler t.Tick,
            Sub()
                Dim forms = Application.OpenForms.Cast(Of Form)().Where(Function(f) Not f.IsDisposed AndAlso f.Visible).ToList()
                For Each f In forms
                    If f.GetType().Name = "MessageBoxForm" AndAlso f.DialogResult = DialogResult.None Then
                        Dim fi = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        Messages.Add(CStr(fi?.GetValue(f)))
                        f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                        Return
                    End If
                Next
                If clock.Elapsed.TotalSeconds > 60 Then
                    Messages.Add("TIMEOUT at step " & n)
                    For Each f In forms : f.Close() : Next
                ElseIf n < steps.Length AndAlso forms.Count > 0 AndAlso Not (running.Count > 0 AndAlso running.Peek().Contains(forms.Last())) AndAlso steps(n).Matches(forms.Last()) Then
                    n += 1
                    ' Posted, so that a window the step opens doesn't hold up this timer.
                    Dim s = steps(n - 1), top = forms.Last()
                    running.Push(Application.OpenForms.Cast(Of Form)().ToList())
                    top.BeginInvoke(Sub()
                                        Try
                                            s.Act(top)
                                        Catch ex As Exception
                                            Messages.Add("STEP " & n & " FAILED: " & ex.ToString())
                                        Finally
                                            running.Pop()
                                        End Try
                                    End Sub)
                End If
            End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Assert.DoesNotContain(Messages, Function(m) m.StartsWith("TIMEOUT") OrElse m.StartsWith("STEP "))
        Assert.True(steps.Length = n, "steps taken: " & n & "; messages: " & String.Join(" | ", Messages))
    End Sub

    ' Raises an event of a control (e.g. an FpSpread's CellClick) as a user's action would.
    Public Sub Raise(target As Object, eventName As String, e As EventArgs)
        Dim fi = target.GetType().GetField(eventName & "Event", BindingFlags.NonPublic Or BindingFlags.Instance)
        If fi Is Nothing Then
            Invoke(target, "On" & eventName, e)
        Else
            CType(fi.GetValue(target), [Delegate])?.DynamicInvoke(target, e)
        End If
    End Sub

    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static).GetValue(target)
    End Function

    Public Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Dim t = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        Return t.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.Static).Invoke(If(TypeOf target Is Type, Nothing, target), args)
    End Function
End Module
