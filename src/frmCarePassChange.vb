Imports cspModCommon.modCommon
Public Class frmCarePassChange
    Dim FormLoadChk As Boolean = False
    Friend uID As String
    Friend uPass As String
    Friend uChange As Boolean
    Friend uInit As Boolean
    ''' <summary>
    ''' 로딩 true
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmCarePassChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub
    ''' <summary>
    ''' 폼 종료할때 dispose
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmCarePassChange_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' 폼 활성화후 비밀번호 입력 텍스트박스 포커스
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmCarePassChange_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtOldPassword.Focus()
    End Sub
    ''' <summary>
    ''' 비밀번호 입력 텍스트박스 마우스 올린 후
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt_MouseHover(sender As Object, e As EventArgs) Handles txtOldPassword.MouseHover, txtNewPassword.MouseHover, txtRePassword.MouseHover
        If FormLoadChk = True Then
            sender.PasswordChar = Nothing
        End If
    End Sub
    ''' <summary>
    ''' 비밀번호 입력 텍스트박스에서 벗어남
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txt_MouseLeave(sender As Object, e As EventArgs) Handles txtOldPassword.MouseLeave, txtNewPassword.MouseLeave, txtRePassword.MouseLeave
        If FormLoadChk = True Then
            sender.PasswordChar = "*"
        End If
    End Sub
    ''' <summary>
    ''' 취소 버튼 눌렀을 때
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnCancle.Click, btnChange.Click
        If FormLoadChk = True Then
            Select Case sender.name
                Case btnCancle.Name
                    Me.Close()
                Case btnChange.Name
                    Call PasswordChange()
            End Select
        End If
    End Sub
    ''' <summary>
    ''' 직원등록화면에서 패스워드초기화 버튼 클릭으로 해당화면이 오픈되었을 때
    ''' </summary>
    Friend Sub firstSetting()
        If uInit Then
            txtOldPassword.Text = uPass
            txtOldPassword.Enabled = False
            txtOldPassword.BackColor = Color.Gainsboro
            Me.Text = "비밀번호 초기화..."
        End If
    End Sub
    ''' <summary>
    ''' 비밀번호 변경
    ''' </summary>
    Private Sub PasswordChange()
        Dim sql As String
        Dim oldPass As String = Trim(txtOldPassword.Text)  ' 현재 비밀번호
        If uInit = False Then
            If Trim(oldPass) = "" Then
                msg("현재 비밀번호가 입력되지 않았습니다..")
                Exit Sub
            End If
            If passwordCompare(uPass, oldPass) = False Then
                msg("현재 비밀번호가 맞지 않습니다.")
                Exit Sub
            End If
        End If
        ' check variable
        Dim newPass As String = Trim(txtNewPassword.Text)  ' 신규 비밀번호
        If Trim(newPass) = "" Then
            msg("새로운 비밀번호가 입력되지 않았습니다.")
            Exit Sub
        End If
        If passwordValidate(newPass) = False Then
            msg("비밀번호는 8자 이상이며, 10자 미만은 영문, 숫자, 특수문자 3가지 이상, 10자 이상은 2가지 이상 혼합해야 합니다.")
            Exit Sub
        End If
        Dim rePass As String = Trim(txtRePassword.Text)  ' 신규 비밀번호 confirm
        If Trim(rePass) = "" Then
            msg("비밀번호 확인이 입력되지 않았습니다.")
            Exit Sub
        End If
        If newPass <> rePass Then
            msg("새로운 비밀번호와 비밀번호확인이 서로 다릅니다. 다시 입력해주세요.")
            Exit Sub
        End If
        ' initialize ?
        ' if true : old v new
        ' if false : old == new
        If uInit = True Then
            If passwordCompare(oldPass, newPass) = True Then
                msg("현재 비밀번호와 새로운 비밀번호가 서로 같습니다. 다시 입력해주세요.")
                Exit Sub
            End If
        Else
            If UCase(oldPass) = UCase(newPass) Then
                msg("현재 비밀번호와 새로운 비밀번호가 서로 같습니다. 다시 입력해주세요")
                Exit Sub
            End If
        End If
        Dim prevPass As String = prevPasswardSeek(uID)
        If Trim(prevPass) <> "" Then
            If passwordCompare(prevPass, newPass) = True Then
                MsgBox("최근 사용한 비밀번호 입니다.!!" & vbCrLf &
                       "2가지 비밀번호를 교대로 사용 할 수 없습니다.!!" & vbCrLf & vbCrLf &
                       "다시 입력하세요.!!", vbInformation, "예 시 회 사 (주)")
                Exit Sub
            End If
        End If
        sql = " UPDATE member SET "
        If uInit Then
            If userLocked(uID) = False Then
                sql = sql & vbLf & " user_lock = '', "
                sql = sql & vbLf & " user_lockdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            End If
        Else
            sql = sql & vbLf & " user_lock = '', "
            sql = sql & vbLf & " user_lockdate = '', "
            sql = sql & vbLf & " user_prevpass = user_pass, "
        End If
        sql = sql & vbLf & " user_pass = '" & passwordEncryption("SHA256", newPass) & "', "
        sql = sql & vbLf & " user_pwdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        sql = sql & vbLf & " WHERE user_id = '" & EscapeSql(uID) & "' "
        My_EXECUTE(myCon, sql, "care")
        uChange = True
        Call Popup("비밀번호가 변경되었습니다.", Me, 2000)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' 비밀번호 비교
    ''' sha256으로 비교후 false이면 md5 로 변환해서 다시 비교
    ''' </summary>
    ''' <param name="firstPass"></param>
    ''' <param name="secondPass"></param>
    ''' <returns></returns>
    Friend Function passwordCompare(firstPass As String, secondPass As String) As Boolean
        passwordCompare = False
        If UCase(firstPass) = UCase(passwordEncryption("SHA256", secondPass)) Then
            passwordCompare = True
        Else
            If UCase(firstPass) = UCase(passwordEncryption("MD5", secondPass)) Then
                passwordCompare = True
            End If
        End If
    End Function
    ''' <summary>
    ''' 비번 유효성
    '''    최소 8자이상
    '''    10자 미만 : 영문, 숫자, ( 특수문자 ) :  3가지 이상 혼합사용
    '''    10자 이상 : 영문, 숫자, ( 특수문자 ) :  2가지 이상 혼합사용
    ''' </summary>
    ''' <param name="uPass"></param>
    ''' <returns></returns>
    Friend Shared Function passwordValidate(ByRef uPass As String) As Boolean
        If Len(uPass) < 8 Then
            passwordValidate = False
            Exit Function
        End If
        Dim i As Integer
        Dim Asc_Value As Integer
        Dim Pwd_Ok1 As Integer = 0
        Dim Pwd_Ok2 As Integer = 0
        Dim Pwd_Ok3 As Integer = 0
        Dim Pwd_Ok4 As Integer = 0
        For i = 1 To Len(uPass)
            Asc_Value = Asc(Mid(uPass, i, 1))
            If (Asc_Value >= Asc("A") AndAlso Asc_Value <= Asc("Z")) OrElse (Asc_Value >= Asc("a") AndAlso Asc_Value <= Asc("z")) Then
                '     English Chars
                Pwd_Ok1 = 1
            ElseIf Asc_Value >= Asc("0") AndAlso Asc_Value <= Asc("9") Then
                '     Number String
                Pwd_Ok3 = 1
            ElseIf (Asc_Value >= 33 AndAlso Asc_Value <= 47) OrElse (Asc_Value >= 58 AndAlso Asc_Value <= Asc("@")) OrElse (Asc_Value >= 91 AndAlso Asc_Value <= Asc("`")) OrElse (Asc_Value >= 123 AndAlso Asc_Value <= 126) Then
                '     Special Chars
                Pwd_Ok4 = 1
            End If
        Next i
        If Pwd_Ok1 = 1 And Pwd_Ok2 = 1 Then
            Pwd_Ok2 = 0
        End If
        Dim Total_Ok As Integer = Pwd_Ok1 + Pwd_Ok2 + Pwd_Ok3 + Pwd_Ok4
        If Len(uPass) >= 10 Then
            If Total_Ok < 2 Then
                '            * 영문 , 숫자, ( 특수문자 ) :  2가지 이상 혼합사용
                passwordValidate = False
                Exit Function
            End If
        Else
            '            * 영문 , 숫자, ( 특수문자 ) :  3가지 이상 혼합사용
            If Total_Ok < 3 Then
                passwordValidate = False
                Exit Function
            End If
        End If
        passwordValidate = True
    End Function
    ''' <summary>
    ''' 이전 비번 seek
    ''' </summary>
    ''' <param name="oUID"></param>
    ''' <returns></returns>
    Private Function prevPasswardSeek(oUID As String) As String
        Dim sql As String
        sql = " SELECT * FROM member "
        sql = sql & " WHERE user_id = '" & EscapeSql(oUID) & "' "
        Dim rs As DataTable = My_SELECT(myCon, sql, "care")
        If rs.Rows.Count = 0 Then
            prevPasswardSeek = ""
        Else
            prevPasswardSeek = Trim(rs.Rows(0)("user_prevpass") & "")
        End If
    End Function
    ''' <summary>
    ''' 계정 lock check
    ''' logincheck와 중복
    ''' </summary>
    ''' <param name="userID"></param>
    ''' <returns></returns>
    Private Function userLocked(userID As String) As Boolean
        Dim sql As String = " SELECT * FROM member "
        sql = sql & " WHERE user_id = '" & EscapeSql(userID) & "' "
        sql = sql & " AND user_lock = '1' "
        Dim rs As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            userLocked = False
        Else
            userLocked = True
        End If
    End Function
    ''' <summary>
    ''' SQL 문자열 값 이스케이프
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    Private Function EscapeSql(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
