' Records an advance payment against the record handed in through FirstSetting, which must run
' before the user saves because it sets the record, user name and amount fields. The Add button
' checks the save permission, then SeonnapAdd builds a batch-money record from either cash and
' card amounts or a bank amount. A bank payment first writes a passbook row and a matching log
' row, then the batch row is written to snbatchmoney, and SaveBigo links the memo text to that
' row. The header panels double as drag handles for moving the borderless form.
Imports cspVarSetup.clsVarSetup
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspDrawPrint.modGlobal
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors
Public Class frmCareSeonnap
    ''' <summary>
    ''' Stays False until the Load event, so bank checkbox changes made before the form is loaded
    ''' skip the field resets in chkBank_CheckedChanged.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private User As String = ""
    Private snR As snRecord
    Private PusrR As userRecord

    ''' <summary>
    ''' Keeps the caller's user record, whose Bu value is later written as tj_vender, and makes both
    ''' header panels drag the form.
    ''' </summary>
    Sub New(ByVal usrR As userRecord)

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        PusrR = usrR
        DragEvent(flpnlHead)
        DragEvent(pnl1)
    End Sub

    Private Sub frmCareSeonnap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Disposes the form as soon as it closes, so an instance cannot be shown again after Close.
    ''' </summary>
    Private Sub frmCareSeonnap_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareSeonnap_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        flpnlHead.Focus()
    End Sub

#Region " Buttons Click Events "
    ''' <summary>
    ''' One handler serves both buttons and picks the action by comparing the sender's Name.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnAdd.Click
        Select Case sender.name
            Case btnExit.Name
                Me.Close()

            Case btnAdd.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                End If
                SeonnapAdd()

        End Select
    End Sub
#End Region

#Region " Check Events "
    ''' <summary>
    ''' Ticking the box switches to bank mode: the bank group is enabled, the bank amount copies the
    ''' cash amount and the card box is cleared and locked. Unticking resets every bank field and
    ''' the date.
    ''' </summary>
    Private Sub chkBank_CheckedChanged(sender As Object, e As EventArgs) Handles chkBank.CheckedChanged
        If Not FormLoadChk Then
            Exit Sub
        End If

        gbTongjang.Enabled = chkBank.Checked

        If gbTongjang.Enabled Then
            BankKumakSetting()
            txtCard.Text = ""
            txtCard.Enabled = False
        Else
            dtiBankDate.Value = Now
            cmbBank.Text = ""
            txtPerson.Text = ""
            txtBank.Text = ""
            txtCard.Text = ""
            txtCard.Enabled = True
        End If
    End Sub
#End Region

#Region " Combos Enter Events "
    Private Sub cmbBank_Enter(sender As Object, e As EventArgs) Handles cmbBank.Enter
        LoadBank()
    End Sub
#End Region

#Region " Drag Form "
    ''' <summary>
    ''' Cursor position inside the pressed control, captured on mouse down and used as the reference
    ''' for each move.
    ''' </summary>
    Dim mousePoint As Point

    Friend Sub DragMove_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Shifts the form by how far the cursor has moved from the pressed point, e.g. pressed at X=10
    ''' and now at X=25 moves the form 15 pixels right.
    ''' </summary>
    Friend Sub DragMove_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            Me.Left = Me.Left + (e.X - mousePoint.X)
            Me.Top = Me.Top + (e.Y - mousePoint.Y)
        End If
    End Sub

    Friend Sub DragEvent(ByVal Ctrl As Control)
        AddHandler Ctrl.MouseDown, AddressOf DragMove_MouseDown
        AddHandler Ctrl.MouseMove, AddressOf DragMove_MouseMove
    End Sub
#End Region

    ''' <summary>
    ''' Keeps the bank amount equal to the cash amount while bank mode is on and clears it
    ''' otherwise. It is called on each cash edit.
    ''' </summary>
    Private Sub BankKumakSetting()
        If chkBank.Checked Then
            txtBank.Text = txtCashKumak.Text
        Else
            txtBank.Text = ""
        End If
    End Sub

    Private Sub txtCashKumak_TextChanged(sender As Object, e As EventArgs) Handles txtCashKumak.TextChanged
        BankKumakSetting()
    End Sub
    ''' <summary>
    ''' Switches input to Hangul so the depositor name can be typed without changing the keyboard
    ''' mode by hand.
    ''' </summary>
    Private Sub txtPerson_Enter(sender As Object, e As EventArgs) Handles txtPerson.Enter
        CType(sender, TextBoxX).ImeMode = ImeMode.Hangul
    End Sub

    ''' <summary>
    ''' Rebuilds the bank list from table br each time the combo gains focus, putting back any text
    ''' already typed.
    ''' </summary>
    Private Sub LoadBank()
        Dim tmpTxt As String = cmbBank.Text

        With cmbBank
            .Items.Clear()
            .Text = tmpTxt

            Dim qry As String = " SELECT * FROM br "
            Dim dr As DataTable = My_SELECT(myCon, qry, "care")
            If dr.Rows.Count Then
                For Each sdr As DataRow In dr.Rows
                    ' Each item starts with br_code followed by " | ", and SeonnapAdd takes the
                    ' text before the first "|" as the bank code, e.g. "7 | ..." gives "7".
                    cmbBank.Items.Add(Trim(sdr("br_code") & "") & " | " & Trim(sdr("br_myung") & "") & " (" & Trim(sdr("br_toyak") & "") & "-" & Trim(sdr("br_username") & "") & ") ")
                Next
            End If
        End With
    End Sub

    Friend Sub FirstSetting(ByVal tsnR As snRecord, ByVal inUser As String, ByVal SeonnapKumak As Double)
        ' Passes a range of 0 to 999999999999 to TxtCashEvent for all four amount boxes.
        TxtCashEvent(0, 999999999999D, {txtSeonnap, txtCashKumak, txtCard, txtBank})

        User = inUser
        snR = tsnR
        ' Snymd is read as a number and split into 4-2-2 digit groups with dashes. If that is not
        ' a valid date, today is used instead.
        Dim tDate As String = Format(Val(snR.Snymd), "0000-00-00")
        If IsDate(tDate) Then
            dtiBankDate.Value = CType(tDate, Date)
        Else
            dtiBankDate.Value = Now
        End If

        txtSeonnap.Text = SeonnapKumak
    End Sub

    ''' <summary>
    ''' Builds the batch record, checks the amounts and bank details, stops with a message on any
    ''' failure, and closes the form only after every write has run.
    ''' </summary>
    Private Sub SeonnapAdd()
        Dim snbmR As New snbmRecord(True)

        snbmR.Auto = 0.0D
        snbmR.Section = "0"
        snbmR.Kind = "2"
        snbmR.itAuto = snR.JAuto
        snbmR.Chart = snR.Chart
        snbmR.Ymd = snR.Snymd
        snbmR.Check = "0"
        snbmR.Name = ""
        snbmR.Dc = "0"
        snbmR.inUser = User

        ' In bank mode, cash is stored as zero and the bank box supplies Etc3. In the other mode,
        ' cash and card supply Etc1 and Etc2.
        If chkBank.Checked Then
            snbmR.Etc1 = 0
            snbmR.Etc2 = 0
            snbmR.Etc3 = tVal(txtBank.Text)
        Else
            snbmR.Etc1 = tVal(txtCashKumak.Text)
            snbmR.Etc2 = tVal(txtCard.Text)
            snbmR.Etc3 = 0
        End If
        snbmR.Etc2 = tVal(txtCard.Text)

        ' The total deposit is the sum of the three amounts and starts out as the remaining
        ' balance, e.g. cash 30000 plus card 20000 gives 50000 for both.
        snbmR.depositKumak = tVal(snbmR.Etc1) + tVal(snbmR.Etc2) + tVal(snbmR.Etc3)
        snbmR.depositRest = snbmR.depositKumak

        If snbmR.depositKumak = 0 Then
            Msg("등록된 선납금액이 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Any nonzero bank amount converts to True, so only bank payments need a bank code, a
        ' registered account and a depositor name.
        If tVal(snbmR.Etc3) Then
            Dim bankName As String = ""
            Dim bankAccount As String = ""
            Dim bankAccName As String = ""

            Dim bank As String = Trim(Split(cmbBank.Text, "|")(0))
            If Trim(bank) = "" Then
                Msg("통장수납시에는 입금통장을 선택하셔야 합니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' bankSeek fills the bank name, account and account holder through its ByRef
            ' arguments. A False result stops the save before anything is written.
            If bankSeek(bank, bankName, bankAccount, bankAccName) = False Then
                Msg("등록되지 않은 통장입니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim bankDate As String = Format(dtiBankDate.Value, "yyyyMMdd")
            ' Text values are escaped with MySqlHelper.EscapeString before being joined into the
            ' SQL string. Numeric values are joined in as they are.
            Dim bankPerson As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(txtPerson.Text))

            If bankPerson = "" Then
                Msg("입금자명을 입력해야 합니다..", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim bankKumak As Double = tVal(snbmR.Etc3)
            Dim chart As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.Chart & "")
            Dim suname As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(snR.Suname & "")
            Dim accountEsc As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(bankAccount & "")
            Dim bankNameEsc As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(bankName & "")
            Dim accNameEsc As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(bankAccName & "")
            Dim vender As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(PusrR.Bu & "")
            ' Writes the passbook entry with tj_gubun '0', using the chosen deposit date as tj_ymd
            ' and the current time as tj_indate.
            Dim aqry As String = " REPLACE INTO tongjangcare("
            aqry += " tj_gubun, tj_gbauto, tj_chart, tj_suname, tj_ymd, tj_indate, "
            aqry += " tj_inkumak, tj_inname, tj_account, tj_bank, tj_accname, tj_vender "
            aqry += " ) VALUES ( "
            aqry += " '0', 0, '" & chart & "', '" & suname & "', '" & bankDate & "', '" & Format(Now, "yyyyMMddHHmmss") & "', "
            aqry += " " & bankKumak & ", '" & bankPerson & "', '" & accountEsc & "', '" & bankNameEsc & "', '" & accNameEsc & "', '" & vender & "' ) "
            My_EXECUTE(myCon, aqry, "care")

            ' Repeats the same values in the log table, adding the login user, COMNAME and type
            ' 'A'.
            aqry = " REPLACE INTO tongjangcarelog( tl_user, tl_com, tl_type, "
            aqry += " tj_gubun, tj_gbauto, tj_chart, tj_suname, tj_ymd, tj_indate, "
            aqry += " tj_inkumak, tj_inname, tj_account, tj_bank, tj_accname, tj_vender "
            aqry += " ) VALUES ( "
            aqry += " '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(MUserID & "") & "', '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(COMNAME & "") & "', 'A', "
            aqry += " '0', 0, '" & chart & "', '" & suname & "', '" & bankDate & "', '" & Format(Now, "yyyyMMddHHmmss") & "', "
            aqry += " " & bankKumak & ", '" & bankPerson & "', '" & accountEsc & "', '" & bankNameEsc & "', '" & accNameEsc & "', '" & vender & "' ) "
            My_EXECUTE(myCon, aqry, "care")
        End If

        snbmTableAdd(snbmR)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes snbm_snblauto as 0, snbm_dc as '0' and leaves the dc user and dc date empty, with the
    ''' insert time taken from the database clock. SaveBigo then runs, which depends on this row
    ''' already existing.
    ''' </summary>
    Private Sub snbmTableAdd(ByVal snbmR As snbmRecord)
        Dim qry As String = " REPLACE INTO snbatchmoney "
        qry += " ( snbm_auto, snbm_section, snbm_kind, snbm_itauto, snbm_chart, snbm_snbmauto, snbm_seq, snbm_snblauto, snbm_ymd, snbm_check, snbm_depositkumak, snbm_depositrest, "
        qry += " snbm_name, snbm_dc, snbm_inuser, snbm_dcuser, snbm_indate, snbm_dcdate, snbm_etc1, snbm_etc2, snbm_etc3, snbm_etc4, snbm_etc5 ) "
        qry += " VALUES ( "
        qry += " " & snbmR.Auto & ", '" & snbmR.Section & "', '" & snbmR.Kind & "', " & snbmR.itAuto & ", '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.Chart & "") & "', "
        qry += " " & snbmR.snbmAuto & ", " & snbmR.Seq & ", 0, '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.Ymd & "") & "', "
        qry += " '" & snbmR.Check & "', " & snbmR.depositKumak & ", " & snbmR.depositRest & ", '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.Name & "") & "', '0', "
        qry += " '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.inUser & "") & "', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', "
        qry += " '" & snbmR.Etc1 & "', '" & snbmR.Etc2 & "', '" & snbmR.Etc3 & "', '" & snbmR.Etc4 & "', '" & snbmR.Etc5 & "' ) "
        My_EXECUTE(myCon, qry, "care")
        SaveBigo(snbmR)
    End Sub

    Private Sub SaveBigo(ByVal snbmR As snbmRecord)
        Dim bigo As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(Trim(txtBigo.Text))
        ' Reads back the newest snbatchmoney row for this chart and date, which is expected to be
        ' the row just written, to learn its snbm_auto for the memo link.
        Dim qry As String = " SELECT * FROM snbatchmoney WHERE snbm_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.Chart & "") & "' AND snbm_ymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(snbmR.Ymd & "") & "' "
        qry += " ORDER BY snbm_indate DESC LIMIT 1 "
        Dim dr As DataTable = My_SELECT(myCon, qry, "care")
        Dim inAuto As Integer = dr.Rows(0)("snbm_auto")

        ' Stores the memo text in sbmoney with sm_auto 0, keyed to the batch row through
        ' sm_snbmauto.
        qry = " REPLACE INTO sbmoney( sm_auto, sm_snbmauto, sm_memo ) "
        qry += " VALUES ( 0, " & inAuto & ", '" & bigo & "' ) "
        My_EXECUTE(myCon, qry, "care")
    End Sub

End Class
