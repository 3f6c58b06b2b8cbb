Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar
Imports cspVarSetup.clsVarSetup
Imports cspVarSetup.clsTable
Imports cspModCommon
Imports cspDrawPrint

Public Class frmCareLogin
    ''' <summary>
    ''' Set once Load has run; the key and link handlers check it and do nothing before then.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Set True on every successful login path and False on the user-check and password failures,
    ''' each time just before the form closes or returns.
    ''' </summary>
    Friend LoginSucceeded As Boolean
    ''' <summary>
    ''' Counts failed password checks for as long as this form instance lives, whichever user ID was
    ''' typed, so failures on different IDs add up together.
    ''' </summary>
    Friend errorCount As Integer
    ''' <summary>
    ''' Cursor position inside the pressed control when the left button went down, kept as the
    ''' anchor for DragMove_MouseMove.
    ''' </summary>
    Dim mousePoint As Point
    Public Sub New()
        InitializeComponent()
        ' The form and PictureBox1 both get the drag handlers, so the borderless window can be
        ' moved by dragging either one.
        DragEvent(Me)
        DragEvent(PictureBox1)
    End Sub
    Private Sub frmCareLogin_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoadChk = True
    End Sub

    Private Sub frmCareLogin_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareLogin_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' A checked box means SaveIDSeek has already put a remembered ID in the box, so focus goes
        ' straight to the password.
        If chkSaveID.Checked = True Then
            Me.txtPassword.Focus()
        Else
            Me.txtUserID.Focus()
        End If
    End Sub

    Private Sub Btn_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, btnOk.Click
        ' The sender is late-bound, and the buttons are told apart by comparing the control Name.
        Select Case sender.name
            Case btnCancel.Name
                Me.Close()
                ' LogoutChk is set after Close returns, marking in shared state that login was
                ' cancelled.
                LogoutChk = True
            Case btnOk.Name
                Call LoginEvent()
        End Select
    End Sub

    Private Sub frmCareLogin_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If FormLoadChk = True Then
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The password change needs a typed ID and a readable user record that is not suspended before
    ''' passwordChange is called with the stored ID and password.
    ''' </summary>
    Private Sub lbChangePassword_Click(sender As Object, e As EventArgs) Handles lbChangePassword.Click
        If FormLoadChk = True Then
            Dim rc As String = ""
            Dim uId As String = ""
            Dim uR As New userRecord
            uId = Trim(Me.txtUserID.Text)
            If Trim(uId) = "" Then
                Call Msg("사용자 아이디를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ' A yyyyMMdd string compares in the same order as the date, so the plain string
            ' comparison below works as a date test.
            Dim RToday As String = Format(Today, "yyyyMMdd")
            ' 사용자 읽기
            If userReadFromID(uId, uR, rc) = False Then
                Call Msg(rc, MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ' 사용중지 체크
            If Trim(RToday) >= Trim(uR.Jungji) Then
                Call Msg(Mid(uR.Jungji, 1, 4) & "년 " & Mid(uR.Jungji, 5, 2) & "월 " & Mid(uR.Jungji, 7, 2) & "일에 사용중지된 사용자입니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            ' 비밀번호 변경
            If passwordChange(uR.ID, uR.Pass) = True Then
                Call Msg("비밀번호가 변경되었습니다" & vbCrLf & vbCrLf _
                         & "비밀번호를 다시 입력 해 주세요.!!", MessageBoxButtons.OK, 1, "")
            End If
        End If
    End Sub

    Private Sub txtUserID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUserID.KeyDown
        If FormLoadChk = True Then
            Select Case e.KeyCode
                Case Keys.Enter
                    ' An empty ID keeps focus on the ID box; otherwise Enter moves on to the
                    ' password.
                    If Trim(Trim(txtUserID.Text)) = "" Then
                        txtUserID.Focus()
                        Exit Sub
                    End If
                    txtPassword.HideSelection = False
                    txtPassword.Focus()
            End Select
        End If
    End Sub

    Private Sub txtPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPassword.KeyDown
        If FormLoadChk = True Then
            Select Case e.KeyCode
                Case Keys.Enter
                    Call LoginEvent()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Order of checks: the three built-in accounts first, then User_Confirm, then the password
    ''' unless PwdPass is True, then the account and vendor checks. Only after all of that are the
    ''' log, the saved ID and the shared userR written.
    ''' </summary>
    Private Sub LoginEvent(Optional PwdPass As Boolean = False)
        Dim rc As String = ""
        Dim uId As String = ""
        Dim uPwd As String = ""
        Dim tUsR As userRecord = Nothing
        Dim tLogin As Short = 0

        uId = Trim(txtUserID.Text)
        If Trim(uId) = "" Then Exit Sub

        uPwd = Trim(txtPassword.Text)

        ' @SUPER 인경우의 경우 Master 로그인 조건 체크
        If UCase(uId) = "@SUPER" AndAlso Passwd_Confirm(uId, uPwd) Then
            LoginSucceeded = True
            tUsR.ID = uId.ToUpper

            tUsR.All = "1"
            tUsR.aSelect = "1"
            tUsR.aInsert = "1"
            tUsR.aUpdate = "1"
            tUsR.aDelete = "1"
            tUsR.aPrint = "1"

            tUsR.authIndex = "111111"

            Rights.Etc1 = "T"
            Rights.Etc2 = "T"
            Rights.Etc3 = "T"

            userR = tUsR

            Me.Close()
            Exit Sub
        End If
        ' Administrator 인경우의 경우 운영자 로그인 조건 체크
        If UCase(uId) = "ADMINISTRATOR" AndAlso Passwd_Confirm(uId, uPwd) Then
            LoginSucceeded = True
            tUsR.ID = uId.ToUpper

            tUsR.All = "1"
            tUsR.aSelect = "1"
            tUsR.aInsert = "1"
            tUsR.aUpdate = "1"
            tUsR.aDelete = "1"
            tUsR.aPrint = "1"

            tUsR.authIndex = "111111"

            Rights.Etc1 = "T"
            Rights.Etc2 = "T"
            Rights.Etc3 = "T"
            LoginLevel = "0"

            userR = tUsR

            Me.Close()
            Exit Sub
        End If
        ' Admin 인경우의 경우 운영자 로그인 조건 체크 - EvraVo가 생기기전에 구형 cspMastercare 에서 사용하던 계정
        If UCase(uId) = "ADMIN" And UCase(uPwd) = WSREC.PassWord Then
            LoginSucceeded = True
            tUsR.ID = uId.ToUpper

            tUsR.All = "1"
            tUsR.aSelect = "1"
            tUsR.aInsert = "1"
            tUsR.aUpdate = "1"
            tUsR.aDelete = "1"
            tUsR.aPrint = "1"

            tUsR.authIndex = "111111"

            Rights.Etc1 = "T"
            Rights.Etc2 = "T"
            Rights.Etc3 = "T"
            LoginLevel = "0"

            userR = tUsR

            Me.Close()
            Exit Sub
        End If
        ' 사용자 ID 체크
        If User_Confirm(uId, tUsR, rc, tLogin, PwdPass) = False Then
            ' When User_Confirm reports tLogin = 2, the ID is kept and the cursor goes back to the
            ' password; any other failure clears the ID box.
            If tLogin = 2 Then
                Me.txtPassword.Focus()
            Else
                txtUserID.Text = ""
                Me.txtUserID.Focus()
            End If
            LoginSucceeded = False
            ' Clears the ID in the shared userR so a failed attempt leaves no user ID there.
            userR.ID = ""
            Exit Sub
        End If
        ' 비밀번호 체크
        If PwdPass = False Then
            If Not Passwd_Confirm(uId, uPwd) Then
                errorCount += 1
                ' The fifth failure locks the ID. For example, failures 1 to 4 show the running
                ' count, and failure 5 shows the lock message and runs the UPDATE.
                If errorCount >= 5 Then
                    Call Msg("암호가 잘못되었습니다.!!" & vbCrLf & vbCrLf _
                             & "5회이상 발생하여 해당 아이디를 일시적으로 사용제한 합니다.!!" & vbCrLf _
                             & "관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                    ' The ID comes from the record User_Confirm filled in, escaped before it is
                    ' put into the SQL.
                    Dim query As String = " UPDATE member SET "
                    query &= " user_lock = '1' "
                    query &= " WHERE user_id = '" & EscapeSql(tUsR.ID) & "' "
                    My_EXECUTE(myCon, query, "care")
                Else
                    MsgBox("암호가 잘못되었습니다.!!" & vbCrLf & vbCrLf _
                           & "이번이 " & errorCount & "번째 입니다.!!" & vbCrLf _
                           & "5회이상 발생시 해당 아이디는 일시적으로 사용제한됩니다.!!")
                End If
                txtPassword.Text = ""
                txtPassword.Focus()
                LoginSucceeded = False
                ' The typed ID is put in temporarily so the failure row, status "1", names the
                ' user; it is then cleared again.
                tUsR.ID = uId
                LoginLogTableInsert(tUsR, PRONAME, "1")
                tUsR.ID = ""
                Exit Sub
            End If
        End If
        Dim tmpJungji As String = ""
        tUsR.ID = uId
        ' IsUserActive returns a value in tmpJungji that is then checked by ChkJungjiVender.
        ' Either failure closes the form without touching LoginSucceeded.
        If IsUserActive(uId, tmpJungji) = False Then
            Call Msg("현재 사용중지된 계정입니다.", MessageBoxButtons.OK, 1, "")
            Me.Close()
            Exit Sub
        End If

        If ChkJungjiVender(tmpJungji) = False Then
            Call Msg("현재 사용중지된 거래처와 연동된 계정으로 로그인 하실 수 없습니다.", MessageBoxButtons.OK, 1, "")
            Me.Close()
            Exit Sub
        End If
        ' A success is logged with status "0", and the ID choice is saved before userR is replaced
        ' with the confirmed record.
        LoginLogTableInsert(tUsR, PRONAME, "0")
        SaveID()
        userR = tUsR
        ' tUsr 에서 현 사용자 정보 Session 으로 Update

        LoginSucceeded = True
        Me.Close()
    End Sub

    Friend Sub LoginLogTableInsert(tUsR As userRecord, PRONAME As String, Status As String)
        ' REPLACE with ll_auto NULL lets the table assign the key. The timestamp is formatted by
        ' the server as a fourteen-digit yyyyMMddHHmmss string, and ll_password and the etc
        ' columns are written empty.
        Dim query As String = " REPLACE INTO loginlog "
        query &= " ( ll_auto, ll_date, ll_user, ll_status, ll_username, ll_password, ll_computer, ll_computerip, ll_program, ll_all, ll_aselect, ll_ainsert, ll_adelete, ll_aupdate, ll_aprint, "
        query &= " ll_etc1, ll_etc2, ll_etc3, ll_etc4, ll_etc5 ) "
        query &= " VALUES ( "
        ' Text values pass through EscapeSql. The right flags and Status are inserted exactly as
        ' given.
        query &= " NULL,  DATE_FORMAT(now(),'%Y%m%d%H%i%s')," & " '" & EscapeSql(tUsR.ID) & "', " & " '" & Status & "'," _
            & " '" & EscapeSql(tUsR.Name) & "'," & " ''," _
            & " '" & EscapeSql(COMNAME) & "'," _
            & " '" & EscapeSql(COMIP) & "'," _
            & " '" & EscapeSql(PRONAME) & "'," _
            & " '" & tUsR.All & "', "
        query &= " '" & tUsR.aSelect & "'," _
            & " '" & tUsR.aInsert & "'," _
            & " '" & tUsR.aDelete & "'," _
            & " '" & tUsR.aUpdate & "'," _
            & " '" & tUsR.aPrint & "'," _
            & " ''," _
            & " ''," & " ''," _
            & " ''," & " '' ) "
        Call My_EXECUTE(myCon, query, "care")
    End Sub

    Private Function EscapeSql(value As String) As String
        ' Nothing is passed back unchanged; other text has quotes and backslashes escaped by
        ' MySqlHelper.EscapeString so it can sit inside single quotes.
        If value Is Nothing Then Return value
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Clears both boxes, then restores a remembered ID if one was saved.
    ''' </summary>
    Sub userLoad()
        txtUserID.Text = ""
        txtPassword.Text = ""
        Call SaveIDSeek()
    End Sub

    Private Sub SaveIDSeek()
        '' Save ID checked 정보 are available
        If My.Settings.MemorizeCheck = True Then
            chkSaveID.Checked = True
            txtUserID.Text = My.Settings.MemorizeID
        End If
    End Sub

    Private Sub SaveID()
        '' Save ID checked 정보
        Dim tmpSetting = New My.MySettings
        ' Stores the checkbox state and the trimmed ID in the user settings, and Save writes them
        ' out.
        tmpSetting.MemorizeCheck = chkSaveID.Checked
        tmpSetting.MemorizeID = Trim(txtUserID.Text)
        tmpSetting.Save()
    End Sub

    Friend Sub DragMove_MouseDown(sender As Object, e As MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Friend Sub DragMove_MouseMove(sender As Object, e As MouseEventArgs)
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            ' The form moves by the cursor's distance from the anchor. A press at (10,5) followed
            ' by a move to (14,8) shifts the form 4 right and 3 down.
            Me.Left = Me.Left + (e.X - mousePoint.X)
            Me.Top = Me.Top + (e.Y - mousePoint.Y)
        End If
    End Sub

    Friend Sub DragEvent(Ctrl As Control)
        AddHandler Ctrl.MouseDown, AddressOf DragMove_MouseDown
        AddHandler Ctrl.MouseMove, AddressOf DragMove_MouseMove
    End Sub

    Private Sub chkSaveID_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkSaveID.CheckedChanged
        ' The late-bound Checked value is copied into My.Settings.MemorizeCheck as soon as it
        ' changes.
        If sender.checked Then
            My.Settings.MemorizeCheck = True
        Else
            My.Settings.MemorizeCheck = False
        End If

    End Sub
End Class
