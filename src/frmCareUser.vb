' Manages user accounts in the member table: listing, reading, saving, soft-deleting and logging
' them, all behind a manager password check. The constructor fills the combos and clones the list
' sheet, so sheet 0 holds active accounts and sheet 1 suspended ones. It leaves the edit panel and
' action buttons disabled until StratLoad runs, which happens at once for the two admin IDs or
' after txtManagerPass matches. Double-clicking a list row or entering an ID calls userRead, which
' fills the form and sets NewID. UserSave and UserDelete write the member table, copy the affected
' record into memberlog through LogUsr and LogSave, then reload the list.
Imports cspModCommon
Imports cspModComSpread
Imports cspVarSetup
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread

Public Class frmCareUser
    ''' <summary>
    ''' Builds the form in a locked state: the panel and the four action buttons stay disabled until
    ''' StratLoad enables them, so nothing can be edited or saved before the manager check passes.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call modComSpread.SpreadSetCursor(Me)
        With pnlBon
            .Enabled = False
        End With
        btnSave.Enabled = False
        btnDelete.Enabled = False
        btnCancle.Enabled = False
        btnKita.Enabled = False
        ' The first sheet is emptied before cloning, so the copy added as the second sheet starts
        ' with the same columns and no rows; UserLoad treats index 1 as the suspended list.
        sprUserList1.Sheets(0).RowCount = 0
        '기존 sheet 복사
        Dim temp_sheet = sprUserList1.Sheets(0).Clone()
        temp_sheet.SheetName = "중지"
        temp_sheet.RowCount = 0
        sprUserList1.Sheets.Add(temp_sheet)
        ' Each combo item starts with the code that UserSave reads back with Left: one character
        ' for 직급, two for 세부코드 and four for the vendor, e.g. "8 일반관리자" gives "8".
        Me.cmbJikgub.Items.Add("0 일반사용자")
        Me.cmbJikgub.Items.Add("8 일반관리자")
        Me.cmbJikgub.Items.Add("9 전체관리자")
        Me.cmbJikgub.SelectedIndex = 0
        Me.cmbPart.Items.Add("1 케어")
        Me.cmbPart.SelectedIndex = 0
        Me.cmbSebuCode.Items.Add("01 케어팀")
        Me.cmbSebuCode.SelectedIndex = 0
        ' The all-vendors entry is added before CallVenCode appends the real vendors, so it stays
        ' at index 0, which userClear selects as the default.
        Me.cmbVender.Items.Add("0000 | 전체")
        Me.cmbVender.SelectedIndex = 0
        CallVenCode()

        ' Only these two IDs, compared case-insensitively, skip the manager password: the box is
        ' hidden and the list loads at once. Everyone else waits for txtManagerPass_KeyDown.
        If Microsoft.VisualBasic.UCase(MUserID) = "ADMIN" Or Microsoft.VisualBasic.UCase(MUserID) = "ADMINSTRATOR" Then
            txtManagerPass.Visible = False
            StratLoad()
        End If

    End Sub

#Region "Member Variables"
    ''' <summary>
    ''' Set only in the Load event; btn_Click and the double-click handler ignore input while it is
    ''' False.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    ''' <summary>
    ''' True means the form holds an account not yet read from the table. userClear sets it and
    ''' userRead clears it when a record is found. UserSave uses it to decide whether the password
    ''' strength check runs, then overwrites it.
    ''' </summary>
    Private NewID As Boolean = True
    ''' <summary>
    ''' LogSave writes whatever this holds. It is set when usrReadFromID finds a record and by
    ''' UserSave before logging, so it holds the last account read or saved.
    ''' </summary>
    Private LogUsr As clsVarSetup.userRecord = Nothing
    Private MusR As clsVarSetup.userRecord
#End Region

#Region "Form Event"

    Private Sub frmCareUser_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    Private Sub frmCareUser_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareUser_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtManagerPass.Focus()
    End Sub

#End Region

#Region "Button Event"
    ''' <summary>
    ''' One handler serves every button and dispatches on the sender's Name; clicks before Load has
    ''' fired are dropped.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnKita.Click, btnCancle.Click, btnDelete.Click, btnSave.Click, btnVender.Click, btnChange.Click
        If FormLoadChk = True Then
            Select Case sender.name
                Case btnExit.Name
                    Me.Close()
                Case btnKita.Name
                    LoadLog()
                ' Cancel resets the inputs to a new-account state and reloads whichever sheet is
                ' active.
                Case btnCancle.Name
                    userClear()
                    ListLoad()
                Case btnDelete.Name
                    UserDelete()
                Case btnSave.Name
                    UserSave()
                Case btnVender.Name
                    LoadVender()
                Case btnChange.Name
                    ChangePass()
            End Select
        End If
    End Sub
#End Region

#Region "관리자 암호인증"
    ''' <summary>
    ''' Only Enter triggers the check. The trimmed entry is compared case-insensitively with
    ''' WSREC.PassWord, and a blank entry is ignored without a message.
    ''' </summary>
    Private Sub txtManagerPass_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtManagerPass.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Dim tmppass As String
        tmppass = Trim(txtManagerPass.Text)
        If tmppass = "" Then Exit Sub
        If (Microsoft.VisualBasic.UCase(tmppass) = Microsoft.VisualBasic.UCase(WSREC.PassWord)) Then
            StratLoad()
            Exit Sub
        Else
            ' A mismatch clears the box and keeps the panel locked, so the user can simply retry.
            Call Msg("패스워드가 맞지 않습니다.", MessageBoxButtons.OK, 1, "")
            txtManagerPass.Text = ""
            txtManagerPass.Focus()
        End If
    End Sub
#End Region

#Region "Spread Event"
    'Spread Sort
    Private Sub sprUserList1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprUserList1.CellClick
        If e.ColumnHeader Then
            e.Cancel = True
            Call SpreadSort(sprUserList1, e)
        End If
    End Sub
    '더블클릭 
    Private Sub sprUserList1_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprUserList1.CellDoubleClick
        If FormLoadChk = False Then Exit Sub
        If e.ColumnHeader Then
            e.Cancel = True : Exit Sub
        End If
        If e.Row >= 0 Then
            Dim tmpspr As FpSpread = CType(sender, FpSpread)
            Dim sprSheet As SheetView = tmpspr.ActiveSheet
            ' The twelfth character of the upper-cased control name picks the branch:
            ' "SPRUSERLIST1" gives "1", so this handler takes Case 1 and reads the ID from column
            ' 0. Case 2 would find the ID column by its 사용자ID header instead.
            Dim tmpSNum As String = Microsoft.VisualBasic.Mid(UCase(tmpspr.Name), 12, 1)
            Dim retvar As String
            Select Case tmpSNum
                Case 1
                    retvar = Trim(sprSheet.Cells(e.Row, 0).Text)
                    If Trim(retvar) <> "" Then userRead(retvar)
                Case 2
                    retvar = Trim(sprSheet.Cells(e.Row, sprSheet.Columns("사용자ID").Index).Text)
                    If Trim(retvar) <> "" Then userRead(retvar)
            End Select
            sprSheet = Nothing
        End If
    End Sub
#End Region

#Region "리스트로딩"

    Private Sub ListLoad()
        Call UserLoad()

    End Sub

    ''' <summary>
    ''' Rebuilds whichever sheet is active. The old rows are cleared first, so if the query returns
    ''' nothing the sheet is left empty.
    ''' </summary>
    Private Sub UserLoad()
        Dim mySQL As String
        Dim now As String
        Dim sheetidx As Integer = sprUserList1.ActiveSheetIndex
        Dim sprSheet As SheetView = sprUserList1.Sheets(sheetidx)
        If sprSheet.RowCount > 0 Then sprSheet.ClearRange(0, 0, sprSheet.RowCount, sprSheet.ColumnCount, True)
        sprSheet.RowCount = 0
        sprSheet = Nothing
        ' Today as yyyyMMdd is compared as a string with user_jungji, which matches date order
        ' while the stored value is also yyyyMMdd. Sheet 1 takes stop dates of today or earlier
        ' and any other sheet takes later ones, so the default 99981231 lands on the active sheet.
        ' Rows with user_dc other than '0' appear on neither.
        now = Format(Date.Today, "yyyyMMdd")
        mySQL = " SELECT "
        mySQL = mySQL & " user_id as 'user_id' "
        mySQL = mySQL & " ,user_name as 'user_name' "
        mySQL = mySQL & " ,user_bu as 'user_bu' "
        ' The vendor name is looked up per row; for user_bu "0000" the loop below shows 전체 instead
        ' of this result.
        mySQL = mySQL & " ,( SELECT vender_nm FROM vender WHERE vender_auto in( user_bu ) ) AS 'vender' "
        mySQL = mySQL & " ,( CASE WHEN user_jinchal = '01' THEN '01 케어팀' ELSE '' END ) AS 'buceo' "
        ' Any user_part other than '0' or '8' is displayed as 9 전체관리자.
        mySQL = mySQL & " ,( CASE WHEN user_part = '0' THEN '0 일반사용자' ELSE ( CASE WHEN user_part = '8' THEN '8 일반관리자' ELSE '9 전체관리자' END ) END ) as 'part'"
        mySQL = mySQL & " ,user_ymd as 'user_ymd' "
        mySQL = mySQL & " ,user_jungji as 'user_jungji' "
        mySQL = mySQL & " ,user_etc1 as 'user_etc1' "
        mySQL = mySQL & " ,user_etc2 as 'user_etc2' "
        mySQL = mySQL & " ,user_etc3 as 'user_etc3' "
        mySQL = mySQL & " FROM "
        mySQL = mySQL & " member "
        If sheetidx = 1 Then
            mySQL = mySQL & " WHERE user_jungji <= '" & now & "' "
        Else
            mySQL = mySQL & " WHERE user_jungji > '" & now & "' "
        End If
        mySQL = mySQL & " AND user_dc = '0' "
        mySQL = mySQL & " ORDER BY user_id ASC "
        Dim tmpTable As DataTable = modCommon.My_SELECT(myCon, mySQL, "care")
        If tmpTable.Rows.Count = 0 Then
            tmpTable = Nothing
            Exit Sub
        End If
        Dim tmpRows As DataRow = Nothing
        Dim listSheet As SheetView = sprUserList1.ActiveSheet
        ' Rows are sized up front and filled by position. Columns are located by header text, so
        ' renaming a header breaks these lookups.
        listSheet.RowCount = tmpTable.Rows.Count
        Dim tmpidx As Integer = 0
        For Each tmpRows In tmpTable.Rows
            listSheet.Cells(tmpidx, listSheet.Columns("사용자ID").Index).Value = Trim(tmpRows("user_id") & "")
            listSheet.Cells(tmpidx, listSheet.Columns("사용자이름").Index).Value = Trim(tmpRows("user_name") & "")
            If Trim(tmpRows("user_bu") & "") = "0000" Then
                listSheet.Cells(tmpidx, listSheet.Columns("거래처명").Index).Value = "전체"
            Else
                listSheet.Cells(tmpidx, listSheet.Columns("거래처명").Index).Value = Trim(tmpRows("vender") & "")
            End If
            listSheet.Cells(tmpidx, listSheet.Columns("부서").Index).Value = Trim(tmpRows("buceo") & "")
            listSheet.Cells(tmpidx, listSheet.Columns("직급").Index).Value = Trim(tmpRows("part") & "")
            ' Dates are stored as yyyyMMdd text. Val turns them into a number and the mask inserts
            ' dashes, e.g. "99981231" becomes "9998-12-31"; an empty value gives 0 and shows as
            ' "0000-00-00".
            listSheet.Cells(tmpidx, listSheet.Columns("등록일자").Index).Value = Format(Val(Trim(tmpRows("user_ymd") & "")), "0000-00-00")
            listSheet.Cells(tmpidx, listSheet.Columns("중지일자").Index).Value = Format(Val(Trim(tmpRows("user_jungji") & "")), "0000-00-00")
            ' The three T/F flags become a comma-joined rights list, e.g. etc1 = T and etc3 = T
            ' gives "입력, 보기". No T flags give an empty cell.
            Dim tmpBogi As New List(Of String)
            If Trim(tmpRows("user_etc1") & "") = "T" Then
                tmpBogi.Add("입력")
            End If
            If Trim(tmpRows("user_etc2") & "") = "T" Then
                tmpBogi.Add("삭제")
            End If
            If Trim(tmpRows("user_etc3") & "") = "T" Then
                tmpBogi.Add("보기")
            End If
            listSheet.Cells(tmpidx, listSheet.Columns("권한").Index).Value = String.Join(", ", tmpBogi)
            tmpidx = tmpidx + 1
        Next
        listSheet = Nothing
    End Sub
#End Region

#Region "거래처코드 불러오기"

    Private Sub LoadVender()

    End Sub

#End Region

#Region "비밀번호 변경"

    ''' <summary>
    ''' Needs both the ID and password boxes filled; the Boolean the dialog returns is not used
    ''' here.
    ''' </summary>
    Private Sub ChangePass()
        Dim tmpID As String = Trim(txtUser.Text)
        If Trim(tmpID) = "" Then Exit Sub
        Dim tmpPass As String = Trim(txtPass.Text)
        If Trim(tmpPass) = "" Then Exit Sub
        Call passwordChange(tmpID, tmpPass)

    End Sub

    ''' <summary>
    ''' Opens the password dialog modally with uChange preset to False, so the result stays False
    ''' unless the dialog sets it before closing.
    ''' </summary>
    Friend Function passwordChange(uID As String, uPass As String) As Boolean
        Dim frmPassChange As New frmCarePassChange
        If FormActing("frmPassChange") Then
            frmPassChange.Close()
        End If
        With frmPassChange
            .uID = uID
            .uPass = uPass
            .uChange = False
            .uInit = True
            .firstSetting()
            .ShowDialog()
            passwordChange = .uChange
        End With
        frmPassChange = Nothing
    End Function

#End Region

#Region "사용자를 불러온다"
    ''' <summary>
    ''' userClear runs first, so NewID is True and the ID box enabled before the lookup. When no
    ''' record is found, the form stays in new-account mode with the typed ID kept and the password
    ''' box open.
    ''' </summary>
    Private Sub userRead(uID As String)
        Dim userInfo As New clsVarSetup.userRecord
        userClear()
        Call usrRecordClear(userInfo)
        txtUser.Text = uID
        Dim retvar As Boolean = usrReadFromID(uID, userInfo, "", True)
        If retvar = False Then
            txtPass.Enabled = True
            txtPass.BackColor = Color.White
            Return
        End If
        ' A found record locks the ID, disables direct password entry and enables btnChange, so
        ' the password of an existing account changes only through the dialog.
        NewID = False
        txtUser.Enabled = False
        txtPass.Text = userInfo.Pass
        txtName.Text = userInfo.Name
        If userInfo.Bu <> "0000" Then
            ' user_bu is padded to four digits, e.g. "12" becomes "0012", to match the "code |
            ' name" items. A vendor absent from the combo, such as one CallVenCode filtered out,
            ' is added so the selection can show.
            Dim mySQL As String = " SELECT vender_auto, vender_nm FROM vender WHERE vender_auto = '" & Format(Val(userInfo.Bu), "0000") & "' "
            Dim tmpTable As DataTable = modCommon.My_SELECT(myCon, mySQL, "care")
            Dim vn As String
            If tmpTable.Rows.Count > 0 Then
                vn = Trim(tmpTable.Rows(0)("vender_auto") & "") & " | " & Trim(tmpTable.Rows(0)("vender_nm") & "")
            Else
                ' When no vendor row exists, the item carries only the code, which is all UserSave
                ' reads back from it.
                vn = Format(Val(userInfo.Bu), "0000") & " | "
            End If
            If Not Me.cmbVender.Items.Contains(vn) Then Me.cmbVender.Items.Add(vn)
            Me.cmbVender.SelectedItem = vn
        Else
            Me.cmbVender.SelectedItem = "0000 | 전체"
        End If
        ' Only "01" has a combo item; any other code leaves the combo at the default userClear
        ' chose.
        Dim tmpSB As String = userInfo.Jinchal
        Select Case tmpSB
            Case "01"
                Me.cmbSebuCode.Text = "01 케어팀"
            Case Else

        End Select
        ' An unknown user_part leaves the combo at index 0, so a later save writes "0".
        Dim tmpJg As String = userInfo.Part
        Select Case tmpJg
            Case "0"
                Me.cmbJikgub.Text = "0 일반사용자"
            Case "8"
                Me.cmbJikgub.Text = "8 일반관리자"
            Case "9"
                Me.cmbJikgub.Text = "9 전체관리자"
            Case Else

        End Select
        dtpYmd.Value = Format(Val(userInfo.Ymd), "0000-00-00")
        ' This is a string comparison: any stop date above "99981231" displays as 9998-12-31, the
        ' same default userClear uses.
        Me.dtpJungji.Text = IIf(userInfo.Jungji > "99981231", "9998-12-31", Format(Val(userInfo.Jungji), "0000-00-00"))
        If userInfo.Etc1 = "T" Then
            chk1.Checked = True
        Else
            chk1.Checked = False
        End If
        If userInfo.Etc2 = "T" Then
            chk2.Checked = True
        Else
            chk2.Checked = False
        End If
        If userInfo.Etc3 = "T" Then
            chk3.Checked = True
        Else
            chk3.Checked = False
        End If
        btnChange.Enabled = True
        txtPass.Enabled = False

    End Sub
#End Region

#Region "입력 초기화"

    ''' <summary>
    ''' Puts the form into new-account mode with defaults: today as 등록일자, 9998-12-31 as the stop
    ''' date, and only the 보기 right checked.
    ''' </summary>
    Private Sub userClear()
        txtUser.Enabled = True
        txtUser.Text = ""
        txtPass.Text = ""
        txtPass.Enabled = True
        txtName.Text = ""
        txtVender.Text = ""
        cmbVender.SelectedIndex = 0
        cmbJikgub.SelectedIndex = 0
        cmbPart.SelectedIndex = 0
        cmbSebuCode.SelectedIndex = 0
        dtpYmd.Value = Today
        dtpJungji.Text = "9998-12-31"
        btnChange.Enabled = False
        chk1.Checked = False
        chk2.Checked = False
        chk2.Checked = False
        chk3.Checked = True
        NewID = True
    End Sub

#End Region

#Region "사용자를 불러온다"

    ''' <summary>
    ''' Looks up one member by escaped ID. On a hit the row is mapped into userR and copied to
    ''' LogUsr; on a miss the password box is reopened, userR is left as passed and False is
    ''' returned.
    ''' </summary>
    Friend Function usrReadFromID(userID As String, ByRef userR As clsVarSetup.userRecord, Optional errMessage As String = "", Optional signLoad As Boolean = False) As Boolean
        Dim tmpResult As Boolean
        Dim mySQL As String = " SELECT * FROM member "
        mySQL = mySQL & " WHERE user_id = '" & SqlText(userID) & "' "
        Dim userTable As DataTable = modCommon.My_SELECT(myCon, mySQL, "care")
        If userTable.Rows.Count = 0 Then  '미등록 ID
            errMessage = "미등록 사용자입니다"
            userTable = Nothing
            txtPass.Enabled = True
            txtPass.BackColor = Color.White
            tmpResult = False
        Else
            userR = userReadFromRs(userTable.Rows(0))
            LogUsr = userR
            userTable.Select()
            userTable = Nothing
            tmpResult = True
        End If
        Return tmpResult
    End Function

    ''' <summary>
    ''' Used for the ID and name values placed in SQL text; the &amp; "" turns Nothing into an empty
    ''' string before MySqlHelper.EscapeString.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

#End Region

#Region "사용자 등록"

    ''' <summary>
    ''' Validation stops at the first empty field, in the order ID, name, password, vendor. After
    ''' that come the strength check for a new account and then the confirmation, and nothing is
    ''' written before Yes.
    ''' </summary>
    Private Sub UserSave()
        Dim prevPassWord, upDatetime, nowtime As String
        prevPassWord = ""
        upDatetime = ""
        nowtime = ""
        Dim userIN, userDel, userVie As String
        Dim userAdd(6) As String
        Dim userR As New clsVarSetup.userRecord
        Call usrRecordClear(userR)

        userR.ID = Trim(txtUser.Text)
        If Trim(userR.ID) = "" Then
            Call Msg("사용자를 입력해주세요", MessageBoxButtons.OK, 1, "")
            Me.txtUser.Focus()
            Exit Sub
        End If
        userR.Name = Trim(txtName.Text)
        If Trim(userR.Name) = "" Then
            Call Msg("이름을 입력해주세요.", MessageBoxButtons.OK, 1, "")
            Me.txtName.Focus()
            Exit Sub
        End If
        userR.Pass = Trim(txtPass.Text)
        If Trim(userR.Pass) = "" Then
            Call Msg("비밀번호를 입력해주세요", MessageBoxButtons.OK, 1, "")
            Me.txtPass.Focus()
            Exit Sub
        End If
        ' The first four characters of the vendor item are the code, e.g. "0000 | 전체" gives
        ' "0000".
        userR.Bu = Microsoft.VisualBasic.Left(Me.cmbVender.Text, 4)
        If Trim(userR.Bu) = "" Then
            Call Msg("거래처를 선택해주세요", MessageBoxButtons.OK, 1, "")
            Me.cmbVender.Focus()
            Exit Sub
        End If

        userR.Jinchal = Microsoft.VisualBasic.Left(cmbSebuCode.Text, 2)
        userR.Part = Microsoft.VisualBasic.Left(cmbJikgub.Text, 1)

        If NewID = True Then
            ' NewID here still reflects the form state, so an existing account, whose password box
            ' is disabled, skips this check.
            If frmCarePassChange.passwordValidate(userR.Pass) = False Then
                MsgBox("입력하신 비밀번호가 보안에 취약합니다.!!" & vbCrLf &
                       "개인 정보보호법 제92조(안전조치)에 의거 안전한 비밀번호로 설정해 주시기 바랍니다.!!" & vbCrLf & vbCrLf &
                       " - 9자리 이하인 경우 영문자, 특수문자, 숫자 조합" & vbCrLf &
                       " - 10자리 이상이면 영문자, 특수문자, 숫자 중 2종류 조합" & vbCrLf &
                       " - 2개의 비밀번호를 교대로 사용 금지", MsgBoxStyle.Critical, "예제 회사 (주)")
                Me.txtPass.Focus()
                Exit Sub
            End If
        End If

        If Msg("저장하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then Exit Sub

        userR.Ymd = Format(dtpYmd.Value, "yyyyMMdd")
        ' The picker text loses its dashes, so "9998-12-31" becomes "99981231"; an empty text
        ' falls back to that same value.
        userR.Jungji = Microsoft.VisualBasic.Replace(dtpJungji.Text, "-", "")
        If userR.Jungji = "" Then userR.Jungji = "99981231"

        '암호
        NewID = IDSeek(userR.ID, userR.Pass, userR.inDate, userR.pwDate)
        If NewID = True Then
            ' A new account gets one server timestamp for both its creation date and its password
            ' date.
            userR.inDate = ServerTimeSeek()
            userR.pwDate = Trim(userR.inDate)
        Else
            If Microsoft.VisualBasic.UCase(prevPassWord) <> Microsoft.VisualBasic.UCase(nowtime) Then
                upDatetime = ServerTimeSeek()
            End If
        End If

        '입력 정보
        If Me.chk1.Checked = True Then
            userR.Etc1 = "T"
        Else
            userR.Etc1 = "F"
        End If
        '삭제 정보
        If Me.chk2.Checked = True Then
            userR.Etc2 = "T"
        Else
            userR.Etc2 = "F"
        End If
        '보기 정보
        If Me.chk3.Checked = True Then
            userR.Etc3 = "T"
        Else
            userR.Etc3 = "F"
        End If

        ' A new account sets the full column list, including the SHA256 result of the password and
        ' blank signature fields. The UPDATE branch writes only name, vendor, grade, the two dates
        ' and the three rights, leaving password, 세부코드 and the stored timestamps as they were.
        If NewID = True Then
            userIN = " REPLACE member SET "
            userIN = userIN & " user_id = '" & SqlText(userR.ID) & "' "
            userIN = userIN & " ,user_pass = '" & passwordEncryption("SHA256", userR.Pass) & "' "
            userIN = userIN & " ,user_jinchal = '" & userR.Jinchal & "' "
            userIN = userIN & " ,user_bu = '" & userR.Bu & "' "
            userIN = userIN & " ,user_name = '" & SqlText(userR.Name) & "' "
            userIN = userIN & " ,user_jungji = '" & userR.Jungji & "' "
            userIN = userIN & " ,user_part = '" & userR.Part & "' "
            userIN = userIN & " ,user_sign = '' "
            userIN = userIN & " ,user_signpath = '' "
            userIN = userIN & " ,user_etc1 = '" & userR.Etc1 & "' "
            userIN = userIN & " ,user_etc2 = '" & userR.Etc2 & "' "
            userIN = userIN & " ,user_indate = '" & userR.inDate & "' "
            userIN = userIN & " ,user_pwdate = '" & userR.pwDate & "' "
            userIN = userIN & " ,user_etc3 = '" & userR.Etc3 & "' "
            userIN = userIN & " ,user_etc4 = '" & userR.Etc4 & "' "
            userIN = userIN & " ,user_etc5 = '" & userR.Etc5 & "' "
            userIN = userIN & " ,user_certid = '" & userR.certID & "' "
            userIN = userIN & " ,user_certpass = '" & userR.certPass & "' "
            userIN = userIN & " ,user_certdn = '" & userR.certDN & "' "
            userIN = userIN & " ,user_certssn = '" & userR.certSSN & "' "
            userIN = userIN & " ,user_certstatus = '" & userR.certStatus & "' "
            userIN = userIN & " ,user_certsymd = '" & userR.certSymd & "' "
            userIN = userIN & " ,user_certeymd = '" & userR.certEymd & "' "
            userIN = userIN & " ,user_certnumber = '" & userR.certNumber & "' "
            userIN = userIN & " ,user_certdate = '" & userR.certDate & "' "
            userIN = userIN & " ,user_lock = '" & userR.Lock & "' "
            userIN = userIN & " ,user_lockdate = '" & userR.lockDate & "' "
            userIN = userIN & " ,user_prevpass = '" & userR.prevPass & "' "
            userIN = userIN & " ,user_ymd = '" & userR.Ymd & "' "
            userIN = userIN & " ,user_inmanager = '" & userR.inManager & "' "
            userIN = userIN & " ,user_upmanager = '" & userR.upManager & "' "
            userIN = userIN & " ,user_etc6 = '" & userR.Etc6 & "' "
            userIN = userIN & " ,user_etc7 = '" & userR.Etc7 & "' "
            userIN = userIN & " ,user_etc8 = '" & userR.Etc8 & "' "
            userIN = userIN & " ,user_etc9 = '" & userR.Etc9 & "' "
            userIN = userIN & " ,user_etc10 = '" & userR.Etc10 & "' "
        Else
            userIN = " UPDATE member SET "
            userIN = userIN & " user_name = '" & SqlText(userR.Name) & "' "
            userIN = userIN & " ,user_bu = '" & userR.Bu & "' "
            userIN = userIN & " ,user_part = '" & userR.Part & "' "
            userIN = userIN & " ,user_ymd = '" & userR.Ymd & "' "
            userIN = userIN & " ,user_jungji = '" & userR.Jungji & "' "
            userIN = userIN & " ,user_etc1 = '" & userR.Etc1 & "' "
            userIN = userIN & " ,user_etc2 = '" & userR.Etc2 & "' "
            userIN = userIN & " ,user_etc3 = '" & userR.Etc3 & "' "
            userIN = userIN & " WHERE user_id = '" & SqlText(userR.ID) & "' "
        End If
        Call My_EXECUTE(myCon, userIN, "care")
        ' LogUsr now holds the values just saved, so the log row records them; fields the form
        ' does not fill keep what usrRecordClear gave them.
        LogUsr = userR
        If NewID = True Then
            ' A and U tag inserts and updates in memberlog; UserDelete uses D.
            Call LogSave("A")
            Call Popup("회원가입이 완료되었습니다.", Me, 2000)
        Else
            Call Popup("수정이 완료되었습니다.", Me, 2000)
            Call LogSave("U")
        End If
        ListLoad()
    End Sub

    ''' <summary>
    ''' Deletion only sets user_dc to '1'. Since UserLoad lists user_dc = '0' alone, the account
    ''' vanishes from both sheets while its row stays in the table.
    ''' </summary>
    Private Sub UserDelete()
        Dim userID As String = Trim(txtUser.Text)
        If Trim(userID) = "" Then
            Call Msg("사용자 ID가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            txtUser.Focus()
            Exit Sub
        End If
        If Msg("사용자 ID(`" & userID & "`)를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = vbNo Then Exit Sub
        Dim mySQL As String
        mySQL = " UPDATE member SET "
        mySQL = mySQL & " user_dc = '1' "
        mySQL = mySQL & " WHERE user_id = '" & SqlText(userID) & "' "
        Call My_EXECUTE(myCon, mySQL, "care")
        ' The log entry is built from LogUsr, not from the userID typed here.
        Call LogSave("D")
        Call Popup("삭제되었습니다.", Me, 2000)
        userClear()
        ListLoad()
    End Sub

#End Region

#Region "로그"

    ''' <summary>
    ''' Writes a snapshot of LogUsr into memberlog along with the acting MUserID, COMNAME and the
    ''' type code. ml_date comes from the database's now() as yyyyMMddHHmmss, not from the client
    ''' clock.
    ''' </summary>
    Private Sub LogSave(Type As String)
        Dim mySQL As String
        Dim _user = LogUsr
        mySQL = " REPLACE memberlog SET "
        mySQL = mySQL & " ml_date = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        mySQL = mySQL & " ,ml_user = '" & SqlText(MUserID) & "' "
        mySQL = mySQL & " ,ml_com = '" & COMNAME & "' "
        mySQL = mySQL & " ,ml_type = '" & Type & "' "
        mySQL = mySQL & " ,user_id = '" & SqlText(_user.ID) & "' "
        mySQL = mySQL & " ,user_jinchal = '" & _user.Jinchal & "' "
        mySQL = mySQL & " ,user_bu =" & "'" & _user.Bu & "'" & " "
        mySQL = mySQL & " ,user_name =" & "'" & SqlText(_user.Name) & "'" & " "
        mySQL = mySQL & " ,user_jungji = '" & _user.Jungji & "' "
        mySQL = mySQL & " ,user_part = '" & _user.Part & "' "
        mySQL = mySQL & " ,user_sign = '' "
        mySQL = mySQL & " ,user_signpath = '' "
        mySQL = mySQL & " ,user_etc1 = '" & _user.Etc1 & "' "
        mySQL = mySQL & " ,user_etc2 = '" & _user.Etc2 & "' "
        mySQL = mySQL & " ,user_indate = '" & _user.inDate & "' "
        mySQL = mySQL & " ,user_pwdate = '" & _user.pwDate & "' "
        mySQL = mySQL & " ,user_etc3 = '" & _user.Etc3 & "' "
        mySQL = mySQL & " ,user_etc4 = '" & _user.Etc4 & "' "
        mySQL = mySQL & " ,user_etc5 = '" & _user.Etc5 & "' "
        mySQL = mySQL & " ,user_certid = '" & _user.certID & "' "
        mySQL = mySQL & " ,user_certpass = '" & _user.certPass & "' "
        mySQL = mySQL & " ,user_certdn = '" & _user.certDN & "' "
        mySQL = mySQL & " ,user_certssn = '" & _user.certSSN & "' "
        mySQL = mySQL & " ,user_certstatus = '" & _user.certStatus & "' "
        mySQL = mySQL & " ,user_certsymd = '" & _user.certSymd & "' "
        mySQL = mySQL & " ,user_certeymd = '" & _user.certEymd & "' "
        mySQL = mySQL & " ,user_certnumber = '" & _user.certNumber & "' "
        mySQL = mySQL & " ,user_certdate = '" & _user.certDate & "' "
        mySQL = mySQL & " ,user_lock = '" & _user.Lock & "' "
        mySQL = mySQL & " ,user_lockdate = '" & _user.lockDate & "' "
        mySQL = mySQL & " ,user_prevpass = '" & _user.prevPass & "' "
        mySQL = mySQL & " ,user_ymd = '" & _user.Ymd & "' "
        mySQL = mySQL & " ,user_inmanager = '" & _user.inManager & "' "
        mySQL = mySQL & " ,user_upmanager = '" & _user.upManager & "' "
        mySQL = mySQL & " ,user_etc6 = '" & _user.Etc6 & "' "
        mySQL = mySQL & " ,user_etc7 = '" & _user.Etc7 & "' "
        mySQL = mySQL & " ,user_etc8 = '" & _user.Etc8 & "' "
        mySQL = mySQL & " ,user_etc9 = '" & _user.Etc9 & "' "
        mySQL = mySQL & " ,user_etc10 = '" & _user.Etc10 & "' "
        Call My_EXECUTE(myCon, mySQL, "care")

    End Sub

#End Region


    ''' <summary>
    ''' Appends one "code | name" item per vendor after the all-vendors entry; an empty result
    ''' leaves only that entry.
    ''' </summary>
    Private Sub CallVenCode()
        Dim mySQL As String
        ' Today is formatted as yyyyMMdd, so the filter always gets eight digits. Only vendors
        ' still open today and with vender_dc = '0' are loaded.
        mySQL = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        Dim tmpTable As DataTable = modCommon.My_SELECT(myCon, mySQL, "care")
        If tmpTable.Rows.Count = 0 Then Return
        Dim tmpRow As DataRow = Nothing
        For Each tmpRow In tmpTable.Rows
            Me.cmbVender.Items.Add(Trim(tmpRow("vender_auto") & "") & " | " & Trim(tmpRow("vender_nm") & ""))
        Next
        tmpTable = Nothing

    End Sub

    ''' <summary>
    ''' Switching between the active and suspended sheets reloads the newly selected one, because
    ''' UserLoad works on ActiveSheetIndex.
    ''' </summary>
    Private Sub sprUserList1_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprUserList1.ActiveSheetChanged
        UserLoad()
    End Sub

#Region "Keydown"

    ''' <summary>
    ''' Enter, Tab and Down read the typed ID, then move focus forward with a sent Tab; Up sends
    ''' Shift+Tab to move back.
    ''' </summary>
    Private Sub txtUser_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtUser.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Tab, Keys.Down
                Dim userID As String = Trim(txtUser.Text)
                If Trim(userID) <> "" Then Call userRead(userID)

                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    ''' <summary>
    ''' Shared by the other inputs, so Enter moves focus like Tab.
    ''' </summary>
    Private Sub txtPass_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPass.KeyDown, cmbJikgub.KeyDown, dtpJungji.KeyDown, dtpYmd.KeyDown, txtName.KeyDown, cmbVender.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        SendKeys.Send("{tab}")
    End Sub

#End Region

    ''' <summary>
    ''' Each click opens a new, modeless log window.
    ''' </summary>
    Private Sub LoadLog()
        Dim frmCareLog As New frmCareLog
        frmCareLog.Show()

    End Sub

    ''' <summary>
    ''' Unlocks the panel and the action buttons, then loads the list. It is reached from the
    ''' constructor for the admin IDs or after the manager password matches.
    ''' </summary>
    Private Sub StratLoad()
        With pnlBon
            .Enabled = True
        End With
        btnSave.Enabled = True
        btnDelete.Enabled = True
        btnCancle.Enabled = True
        btnKita.Enabled = True
        ListLoad()
    End Sub

End Class
