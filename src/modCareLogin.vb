Option Strict Off
Option Explicit On

Imports MySql.Data.MySqlClient
Imports cspVarSetup
Imports cspVarSetup.clsVarSetup
Imports System.Data
Imports cspModCommon.modCommon

''' <summary>
''' Handles sign-in against a MySQL care database. LogInCare shows the login form and hands back the
''' chosen user record. User_Confirm loads that user's member row, rejects users whose stop date has
''' arrived, and for lock codes 1 to 3 makes them set a new password in a modal form. Passwd_Confirm
''' checks a password by hashing the input and asking the database for a matching row, first with
''' SHA256 and then with MD5. IsUserActive and ChkJungjiVender compare stored yyyyMMdd end dates
''' with today. Every query uses the shared connection myCon and passes user-supplied values through
''' SqlValue before building the SQL.
''' </summary>
Module modCareLogin

    Friend userR As clsVarSetup.userRecord = New clsVarSetup.userRecord

    Friend LogoutChk As Boolean = False '//로그아웃 체크

    ''' <summary>
    ''' Succeeds whenever the form returns a record with a non-blank trimmed ID; a blank ID means
    ''' the login was abandoned or failed. The optional sign values are passed ByRef to LogShow, so
    ''' the caller sees whatever the form writes into them.
    ''' </summary>
    Friend Function LogInCare(Program As String, ByRef usrR As clsVarSetup.userRecord, Optional ByRef tEMRSIGN As Short = 0, Optional ByRef tsignFile As String = "", Optional ByRef tEMRSignAuto As String = "") As Boolean

        Dim objForm As ClsCareLogin = New ClsCareLogin

        usrR = objForm.LogShow(WSREC, Program, myCon, BasePath, tEMRSIGN, tsignFile, tEMRSignAuto)

        If Trim(usrR.ID) = "ADMINSTRATOR" Or Trim(usrR.ID) <> "" Then
            LogInCare = True
        Else
            LogInCare = False
            Exit Function
        End If

        LogInCare = True
    End Function

    Friend Function User_Confirm(User As String, ByRef tuserR As clsVarSetup.userRecord, ByRef errMessage As String, Optional ByRef uIndex As Short = 0, Optional PwdPass As Boolean = False) As Boolean

        ' uIndex tells the caller how far the check got: 0 means the user was not found or PwdPass
        ' skipped the checks, 1 means the stop-date check passed, and 2 means a forced password
        ' change succeeded. The value 3 is set only on a branch that the lock codes below never
        ' reach.
        Dim nRtn As Boolean
        Dim CurrentDay As String
        Dim passwordChangeForce As Boolean
        Dim blockLogin As Boolean

        CurrentDay = Format(Today, "yyyyMMdd")

        uIndex = 0

        '//사용자 자료 조회
        nRtn = userReadFromID(User, tuserR, errMessage)

        If nRtn = False Then
            Msg(errMessage)
            User_Confirm = False
            Exit Function
        End If

        ' When PwdPass is set, the user only has to exist; the stop-date and lock checks are
        ' skipped and uIndex stays 0.
        Select Case PwdPass
            Case True

                User_Confirm = True
                Exit Function

        End Select

        '// 퇴직일 체크
        If IsNothing(tuserR.Jungji) = False Then
            ' The dates are compared as yyyyMMdd strings, so their character order matches date
            ' order. For example, a stop date of "20240101" checked on "20240101" or "20240102"
            ' blocks the user, because the comparison includes the stop day itself.
            If Trim(CurrentDay) >= Trim(tuserR.Jungji) Then
                User_Confirm = False
                errMessage = Format(tuserR.Jungji, "0000년 00월 00일") & "에 사용중지된 사용자입니다.!!"
                Exit Function
            End If
        End If

        uIndex = 1
        passwordChangeForce = False
        ' Lock codes "3" (new registration), "2" (password reset) and "1" (five failed attempts)
        ' each ask the user whether to register a new password. Declining fails the login, and
        ' accepting forces a password change. Any other code skips this step.
        Select Case Trim(tuserR.Lock)
            Case "3"

                If MsgBox("일시적(신규등록)으로 접근제한된 사용자입니다.!!" & vbNewLine & vbNewLine & _
                       " 비밀번호를 새로 등록하시겠습니까?" & vbNewLine & _
                       "  (관리자가 부여한 임시 비밀번호를 이전 비밀번호에 입력)", vbYesNo) = MsgBoxResult.No Then
                    User_Confirm = False
                    errMessage = "비밀번호를 새로 등록하셔야 로그인 할 수 있습니다.!!"
                    Exit Function
                End If
                passwordChangeForce = True

            Case "2"
                If MsgBox("일시적(비밀번호 초기화)으로 접근제한된 사용자입니다.!!" & vbNewLine & vbNewLine & _
                       " 비밀번호를 새로 등록하시겠습니까?" & vbNewLine & _
                       "  (관리자가 부여한 임시 비밀번호를 이전 비밀번호에 입력)", vbYesNo) = MsgBoxResult.No Then
                    User_Confirm = False
                    errMessage = "비밀번호를 새로 등록하셔야 로그인 할 수 있습니다.!!"
                    Exit Function
                End If
                passwordChangeForce = True

            Case "1"
                Select Case Msg("일시적(비밀번호 5회 실패)으로 접근제한된 사용자입니다.!!" & vbNewLine & vbNewLine & _
                       " 비밀번호를 새로 등록하시겠습니까?" & vbNewLine & _
                       "  (관리자가 부여한 임시 비밀번호를 이전 비밀번호에 입력)", MessageBoxButtons.YesNo)
                    Case MsgBoxResult.Yes
                        passwordChangeForce = True
                    Case MsgBoxResult.No
                        User_Confirm = False
                        errMessage = "비밀번호를 새로 등록하셔야 로그인 할 수 있습니다.!!"
                        Exit Function
                End Select

        End Select

        If passwordChangeForce Then
            ' The stored password value is handed to the change form. A successful change still
            ' returns False with uIndex 2, so the user must log in again with the new password.
            If passwordChange(tuserR.ID, tuserR.Pass) Then
                uIndex = 2
                User_Confirm = False
                errMessage = "비밀번호가 변경되었습니다" & vbNewLine & vbNewLine & "비밀번호를 다시 입력 해 주세요.!!"
                Exit Function
            Else
                ' If the change form closes without a change while one was forced, the login fails
                ' and the user is told that a new password is required.
                Select Case Trim(tuserR.Lock)
                    Case "1", "2", "3"
                        errMessage = "비밀번호를 새로 등록하셔야 로그인 할 수 있습니다.!!"
                        User_Confirm = False
                        Exit Function
                    Case Else
                        If blockLogin Then
                            User_Confirm = False
                            Exit Function
                        Else
                            uIndex = 3
                        End If
                End Select
            End If
        End If

        User_Confirm = True

    End Function

    Friend Function userReadFromID(userID As String, ByRef tuserR As clsVarSetup.userRecord, Optional ByRef errMessage As String = "") As Boolean

        Dim rs As DataTable
        Dim sSql As String

        ' Only the first matching row is used. When no row matches, tuserR is left as it was and
        ' only errMessage is set.
        sSql = " SELECT * FROM member "
        sSql = sSql & " WHERE user_id = '" & SqlValue(userID) & "' "

        rs = My_SELECT(myCon, sSql, "care")

        If rs.Rows.Count = 0 Then
            errMessage = "미등록 사용자입니다.!!"
            userReadFromID = False
        Else
            tuserR = userReadFromRs(rs.Rows(0))
            rs = Nothing
            userReadFromID = True

        End If

    End Function

    Friend Function passwordChange(uID As String, uPass As String) As Boolean

        With New frmCarePassChange
            ' Any open instance of the change form is disposed first, so only the new dialog is
            ' shown.
            If FormActing("frmCarePassChange") Then Application.OpenForms("frmCarePassChange").Dispose()
            .uID = uID : .uPass = uPass
            ' uChange is cleared before the form is shown, so closing the form without saving
            ' returns False. Any successful change must set uChange before the modal ShowDialog
            ' returns.
            .uChange = False
            .uInit = False
            .firstSetting()
            .ShowDialog()
            passwordChange = .uChange
        End With

    End Function


    Friend Function userReadFromRs(dR As DataRow) As clsVarSetup.userRecord

        Dim tuserR As New clsVarSetup.userRecord

        ' Each column is concatenated with "" so that a DBNull value becomes an empty string
        ' before Trim. Every column named below must exist in the row, or DataRow.Item throws.
        usrRecordClear(tuserR)

        tuserR.ID = Trim(dR.Item("user_id") & "")
        tuserR.Pass = Trim(dR.Item("user_pass") & "")
        tuserR.Bu = Trim(dR.Item("user_bu") & "")
        tuserR.Jinchal = Trim(dR.Item("user_jinchal") & "")
        tuserR.Name = Trim(dR.Item("user_name") & "")
        tuserR.Jungji = Trim(dR.Item("user_jungji") & "")
        tuserR.Part = Trim(dR.Item("user_part") & "")
        ' Sign is always left blank here and is never read from the row.
        tuserR.Sign = ""
        tuserR.signPath = Trim(dR.Item("user_signpath") & "")
        tuserR.Etc1 = Trim(dR.Item("user_etc1") & "")
        tuserR.Etc2 = Trim(dR.Item("user_etc2") & "")
        tuserR.inDate = Trim(dR.Item("user_indate") & "")
        tuserR.pwDate = Trim(dR.Item("user_pwdate") & "")
        tuserR.Etc3 = Trim(dR.Item("user_etc3") & "")
        tuserR.Etc4 = Trim(dR.Item("user_etc4") & "")
        tuserR.Etc5 = Trim(dR.Item("user_etc5") & "")

        tuserR.certID = Trim(dR.Item("user_certid") & "")
        tuserR.certPass = Trim(dR.Item("user_certpass") & "")
        tuserR.certDN = Trim(dR.Item("user_certdn") & "")
        tuserR.certSSN = Trim(dR.Item("user_certssn") & "")
        tuserR.certStatus = Trim(dR.Item("user_certstatus") & "")
        tuserR.certSymd = Trim(dR.Item("user_certsymd") & "")
        tuserR.certEymd = Trim(dR.Item("user_certeymd") & "")
        tuserR.certNumber = Trim(dR.Item("user_certnumber") & "")
        tuserR.certDate = Trim(dR.Item("user_certdate") & "")

        tuserR.Lock = Trim(dR.Item("user_lock") & "")
        tuserR.lockDate = Trim(dR.Item("user_lockdate") & "")
        tuserR.prevPass = Trim(dR.Item("user_prevpass") & "")
        tuserR.Ymd = Trim(dR.Item("user_ymd") & "")
        tuserR.inManager = Trim(dR.Item("user_inmanager") & "")
        tuserR.upManager = Trim(dR.Item("user_upmanager") & "")

        tuserR.Etc6 = Trim(dR.Item("user_etc6") & "")
        tuserR.Etc7 = Trim(dR.Item("user_etc7") & "")
        tuserR.Etc8 = Trim(dR.Item("user_etc8") & "")
        tuserR.Etc9 = Trim(dR.Item("user_etc9") & "")
        tuserR.Etc10 = Trim(dR.Item("user_etc10") & "")

        ' reDate has no column of its own and is copied from user_etc4.
        tuserR.reDate = tuserR.Etc4

        ' If user_ymd is blank, the first eight characters of user_indate are used instead; for
        ' example, "20230415093000" gives "20230415".
        If Trim(tuserR.Ymd) = "" Then
            tuserR.Ymd = Left(tuserR.inDate, 8)
        End If

        userReadFromRs = tuserR

    End Function

    ''' <summary>
    ''' Resets text fields to "", sets the six permission flags to "0", and sets authIndex to six
    ''' zero characters. prevPass, Ymd, the manager fields, Etc6 to Etc10 and reDate are not reset.
    ''' </summary>
    Friend Sub usrRecordClear(ByRef ousrR As clsVarSetup.userRecord)

        ousrR.ID = ""
        ousrR.Pass = ""
        ousrR.Bu = ""
        ousrR.Jinchal = ""
        ousrR.Name = ""
        ousrR.Jungji = ""
        ousrR.Part = ""
        ousrR.Sign = ""
        ousrR.signPath = ""
        ousrR.Etc1 = ""
        ousrR.Etc2 = ""
        ousrR.inDate = ""
        ousrR.pwDate = ""
        ousrR.Etc3 = ""
        ousrR.Etc4 = ""
        ousrR.Etc5 = ""

        ousrR.certID = ""
        ousrR.certPass = ""
        ousrR.certDN = ""
        ousrR.certSSN = ""
        ousrR.certStatus = ""
        ousrR.certSymd = ""
        ousrR.certEymd = ""
        ousrR.certNumber = ""
        ousrR.certDate = ""

        ousrR.Lock = ""
        ousrR.lockDate = ""

        ousrR.All = "0"
        ousrR.aSelect = "0"
        ousrR.aInsert = "0"
        ousrR.aUpdate = "0"
        ousrR.aDelete = "0"
        ousrR.aPrint = "0"
        ousrR.authIndex = "000000"

    End Sub


    Friend Function IsUserActive(uID As String, ByRef Vender As String) As Boolean

        Dim sSql As String
        Dim rs As DataTable

        sSql = " SELECT user_jungji, user_bu FROM member WHERE user_id = '" & SqlValue(uID) & "' "
        rs = My_SELECT(myCon, sSql, "care")

        If rs.Rows.Count = 0 Then
            IsUserActive = False
        Else
            ' Vender is written only when the user exists, so for an unknown ID the caller's value
            ' is left unchanged.
            Vender = Trim(rs.Rows(0).Item("user_bu") & "")

            ' This check uses a strict less-than. A user whose stop date is today, such as
            ' "20240101" checked on "20240101", still counts as active here, although User_Confirm
            ' already rejects that user.
            If Trim(rs.Rows(0).Item("user_jungji") & "") < Format(Today, "yyyyMMdd") Then
                IsUserActive = False
            Else
                IsUserActive = True
            End If

        End If

    End Function

    Friend Function ChkJungjiVender(Vender As String) As Boolean

        Dim sSql As String
        Dim rs As DataTable

        ' Vendor code "0000" is accepted without any query. Any other code must exist in the
        ' vender table with an end date on or after today.
        If Vender = "0000" Then
            ChkJungjiVender = True
            Exit Function
        End If

        sSql = " SELECT vender_endymd FROM vender WHERE vender_auto = '" & SqlValue(Vender) & "' "
        rs = My_SELECT(myCon, sSql, "care")

        If rs.Rows.Count = 0 Then
            ChkJungjiVender = False
        Else

            If Trim(rs.Rows(0).Item("vender_endymd") & "") < Format(Today, "yyyyMMdd") Then
                ChkJungjiVender = False
            Else
                ChkJungjiVender = True
            End If

        End If

    End Function

    Friend Structure loginLogRecord
        Dim Auto As Double
        Dim loginDate As String
        Dim User As String
        Dim Status As String
        Dim userName As String
        Dim Password As String
        Dim Computer As String
        Dim computerIP As String
        Dim Program As String
        Dim endDate As String
        Dim All As String
        Dim Search As String
        Dim Insert As String
        Dim Delete As String
        Dim Update As String
        Dim Print As String
        Dim Extra1 As String
        Dim Extra2 As String
        Dim Extra3 As String
        Dim Extra4 As String
        Dim Extra5 As String

    End Structure

    Friend uLogRec As loginLogRecord


    Friend Function passwordEncryption(encType As String, srcPass As String) As String

        Dim myNet As Object = DllReflection("cspClickCrypt.dll", "clsClickCrypt")

        ' encType is matched without regard to case. Each hash call is late-bound on an object
        ' loaded by DllReflection, which Option Strict Off allows. An unrecognised type returns
        ' the password unchanged.
        Select Case UCase(encType)
            Case "MD5" : passwordEncryption = myNet.encryptFromMD5(srcPass, APPPATH)
            Case "SHA256" : passwordEncryption = myNet.encryptFromSha256(srcPass, APPPATH)
            Case "SHA512" : passwordEncryption = myNet.encryptFromSha512(srcPass, APPPATH)
            Case Else
                passwordEncryption = srcPass
        End Select

        myNet = Nothing

    End Function


    Friend Function Passwd_Confirm(User As String, Passwd As String) As Boolean

        ' SHA256 is tried first and MD5 second, so a stored password hashed either way is
        ' accepted. This costs up to two queries per check.
        If userPasswordCheck("SHA256", User, Passwd) Then
            Passwd_Confirm = True
        ElseIf userPasswordCheck("MD5", User, Passwd) Then
            Passwd_Confirm = True
        Else
            Passwd_Confirm = False
        End If

    End Function

    ''' <summary>
    ''' The comparison is done in SQL: the input is hashed, and the check succeeds when some member
    ''' row has both this ID and that exact stored value.
    ''' </summary>
    Private Function userPasswordCheck(encType As String, User As String, Passwd As String) As Boolean
        Dim sSql As String
        Dim rs As DataTable

        sSql = " SELECT user_pass FROM member "
        sSql = sSql & " WHERE user_ID = '" & SqlValue(User) & "' "
        sSql = sSql & " AND user_pass = '" & SqlValue(passwordEncryption(encType, Passwd)) & "' "

        rs = My_SELECT(myCon, sSql, "care")

        If rs.Rows.Count = 0 Then
            userPasswordCheck = False
        Else
            userPasswordCheck = True
        End If

    End Function

    Private Function SqlValue(value As String) As String
        ' Nothing becomes "". Any other value goes through MySqlHelper.EscapeString, so quotes and
        ' backslashes stay inside the single-quoted literal in the SQL.
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    Friend CurrentUser As clsVarSetup.userRecord
    Friend PRONAME As String
    Friend EMRSIGN As Short
    Friend EMRSignFile As String
    Friend EMRSignAuto As String

End Module
