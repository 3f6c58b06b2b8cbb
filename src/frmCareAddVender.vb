' Maintains vendor records in the vender table over the "care" connection: a spread lists active
' rows, and a detail panel adds, edits or deletes one record. The panel and the edit buttons stay
' disabled until StartLoad runs, either from the constructor for an ADMIN or ADMINSTRATOR user or
' after the manager password matches WSREC.PassWord. Double-clicking a row or typing a code and
' pressing Enter fills the shared Vender structure and the controls, sets NewVender to False and
' locks txtCode; VenderObjClear returns the panel to new-record mode. Every save or delete writes
' a venderlog row through LogVender, and the list is reloaded after each. Two picture boxes hold
' images stored as PNG bytes in vender_sign and vender_sign2.
Imports System.IO
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread


Public Class frmCareAddVender
    ''' <summary>
    ''' Set only in the Load handler; btn_Click ignores clicks until then.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Working copy of the record on the panel, filled by the double-click handler and by
    ''' VenderSave before the SQL is built.
    ''' </summary>
    Dim Vender As frmCareVender.VenderCode
    ''' <summary>
    ''' True means the panel holds a record not yet in the table: VenderSave then runs the
    ''' duplicate-code check and logs type "A"; False makes it log "U".
    ''' </summary>
    Dim NewVender As Boolean

#Region "폼 로드"

    Sub New()

        ' 디자이너에서 이 호출이 필요합니다.
        InitializeComponent()


        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call SpreadSetCursor(Me)
        ' Editing stays locked until StartLoad enables these controls.
        CompanyInfoPanel.Enabled = False
        btnSave.Enabled = False
        btnDelete.Enabled = False
        btnCancle.Enabled = False

        ' Leaves the panel in new-record mode, with NewVender True and txtCode enabled.
        VenderObjClear()
        sprVender.Sheets(0).RowCount = 0

        ' Comparison is on upper case, so "admin" also matches; these users skip the password box
        ' and get the list at once.
        If UCase(MUserID) = "ADMIN" Or UCase(MUserID) = "ADMINSTRATOR" Then
            txtManagerPass.Visible = False
            Call StartLoad()
        End If


    End Sub

    Private Sub frmCareAddVender_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True

    End Sub

    Private Sub frmCareAddVender_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Close()
    End Sub

    Private Sub frmCareAddVender_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Puts the cursor in the password box, which is hidden for admin users.
        txtManagerPass.Focus()
    End Sub
#End Region


#Region "버튼 클릭시"
    ''' <summary>
    ''' One handler for all four buttons, dispatching on the sender's Name.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnCancle.Click, btnDelete.Click, btnExit.Click, btnSave.Click
        If FormLoadChk = False Then Exit Sub
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnCancle.Name
                Call VenderObjClear()
            Case btnDelete.Name
                ' The list is reloaded even when the delete was declined or had no code, so it
                ' always shows the table's current state.
                Call VenderDelete()
                Call ListLoad()
            Case btnSave.Name
                ' Same for save: an early exit inside VenderSave still leads to a reload.
                Call VenderSave()
                Call ListLoad()
        End Select
    End Sub
#End Region

#Region "관리자비밀번호 키다운"

    Private Sub txtManagerPass_KeyDown(sender As Object, e As KeyEventArgs) Handles txtManagerPass.KeyDown
        Dim strPass As String

        ' Only Enter triggers the check; a blank, trimmed entry is ignored, and the match with
        ' WSREC.PassWord ignores case.
        If e.KeyCode = Keys.Enter Then
            strPass = Trim(txtManagerPass.Text)
            If strPass = "" Then Exit Sub

            If UCase(strPass) = UCase(WSREC.PassWord) Then
                Call StartLoad()
            Else
                Call Msg("패스워드가 맞지 않습니다.")
                ' A wrong password clears the box and keeps focus there for another try.
                txtManagerPass.Text = ""
                txtManagerPass.Focus()
            End If
        End If

    End Sub
#End Region


#Region "스프레드-SORT,FIND"
    Private Sub sprVender_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprVender.CellClick

        ' Only header clicks are handled; e.Cancel stops the spread's own header behaviour.
        If e.ColumnHeader = True Then
            e.Cancel = True
            Select Case e.Button
                Case System.Windows.Forms.MouseButtons.Left
                    Call SpreadSort(sender, e)
                Case System.Windows.Forms.MouseButtons.Right
                    With sprVender.Sheets(0)
                        ' A right click first sorts the column ascending, then opens SprSearchShow
                        ' with the column's Tag.
                        .SortRows(e.Column, True, False)
                        Call SprSearchShow(sprVender, sprVender.ActiveSheetIndex, e.Column, Trim(.Columns(e.Column).Tag))
                    End With
            End Select
        End If
    End Sub

    Private Sub sprVender_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprVender.CellDoubleClick

        ' Header double-clicks do nothing.
        If e.ColumnHeader = True Then e.Cancel = True : Exit Sub

        Call VenderClear()
        ' Clearing the picture boxes here matters because VenderSignRead leaves a box untouched
        ' when its column is DBNull, which would otherwise show the previous record's image.
        Call VenderObjClear()

        With sprVender.ActiveSheet
            ' Cells are found by column key, so the spread's column order can change without
            ' breaking this.
            Vender.Name = Trim(.Cells(e.Row, .Columns("거래처명").Index).Value)
            Vender.AltName = Trim(.Cells(e.Row, .Columns("상호명").Index).Value)
            Vender.Saup = Trim(.Cells(e.Row, .Columns("사업자").Index).Value)
            Vender.Representative = Trim(.Cells(e.Row, .Columns("대표").Index).Value)
            Vender.Tel = Trim(.Cells(e.Row, .Columns("전화번호").Index).Value)
            Vender.Fax = Trim(.Cells(e.Row, .Columns("팩스번호").Index).Value)
            Vender.Email = Trim(.Cells(e.Row, .Columns("email").Index).Value)
            Vender.UpCode = Trim(.Cells(e.Row, .Columns("업종코드").Index).Value)
            Vender.Uptae = Trim(.Cells(e.Row, .Columns("업태").Index).Value)
            Vender.Upjong = Trim(.Cells(e.Row, .Columns("업종").Index).Value)
            Vender.StartDate = Trim(.Cells(e.Row, .Columns("등록일자").Index).Value)
            Vender.EndDate = Trim(.Cells(e.Row, .Columns("중지일자").Index).Value)
            Vender.Code = Trim(.Cells(e.Row, .Columns("no").Index).Value)
            Vender.Address = Trim(.Cells(e.Row, .Columns("주소").Index).Value)
        End With

        With Vender

            txtCode.Text = .Code
            txtVender.Text = .Name
            txtVender2.Text = .AltName
            txtSaup.Text = .Saup
            txtCeo.Text = .Representative
            txtTel.Text = .Tel
            txtFax.Text = .Fax
            txtEmail.Text = .Email
            txtUpCode.Text = .UpCode
            txtUptae.Text = .Uptae
            txtUpjong.Text = .Upjong
            ' The dates are the "0000-00-00" text written by ListLoad, converted when assigned to
            ' the picker.
            StartDatePicker.Value = .StartDate
            EndDatePicker.Value = .EndDate
            txtAddress.Text = .Address
            ' Images are not kept in the spread, so they are read from the table by code.
            Call VenderSignRead(.Code)

        End With

        ' After loading, a save updates this code instead of checking it as new, and the code
        ' cannot be edited.
        NewVender = False
        txtCode.Enabled = False

    End Sub

#End Region

    Private Sub ListLoad()

        Dim SQL As String
        Dim ds As DataTable
        Dim i As Integer

        ' Only rows with vender_dc = '0' are listed, ordered by code.
        SQL = " SELECT * FROM vender WHERE vender_dc = '0' ORDER BY vender_auto ASC "
        ds = My_SELECT(myCon, SQL, "care")

        With sprVender.Sheets(0)

            ' Setting RowCount to 0 first drops the old rows before the grid is sized to the query
            ' result.
            .RowCount = 0
            .RowCount = ds.Rows.Count

            i = 0
            For Each r As DataRow In ds.Rows

                .Cells(i, .Columns("거래처명").Index).Value = Trim(r("vender_nm") & "")
                .Cells(i, .Columns("상호명").Index).Value = Trim(r("vender_nm2") & "")
                Dim vSaup As String = Trim(r("vender_saup") & "")
                ' A 10-digit business number is shown as 3-2-5 digits, e.g. "1234567890" becomes
                ' "123-45-67890"; other lengths are shown as stored.
                If vSaup.Length = 10 Then
                    .Cells(i, .Columns("사업자").Index).Value = Strings.Left(vSaup, 3) & "-" & Mid(vSaup, 4, 2) & "-" & Mid(vSaup, 6)
                Else
                    .Cells(i, .Columns("사업자").Index).Value = vSaup
                End If

                .Cells(i, .Columns("대표").Index).Value = Trim(r("vender_ceo") & "")
                .Cells(i, .Columns("전화번호").Index).Value = Trim(r("vender_tel") & "")
                .Cells(i, .Columns("팩스번호").Index).Value = Trim(r("vender_fax") & "")
                .Cells(i, .Columns("email").Index).Value = Trim(r("vender_email") & "")
                .Cells(i, .Columns("업종코드").Index).Value = Trim(r("vender_upcode") & "")
                .Cells(i, .Columns("업태").Index).Value = Trim(r("vender_uptae") & "")
                .Cells(i, .Columns("업종").Index).Value = Trim(r("vender_upjong") & "")
                ' Stored yyyyMMdd text goes through Val and a mask, e.g. 12345678 gives
                ' "1234-56-78"; an empty value gives "0000-00-00".
                .Cells(i, .Columns("등록일자").Index).Value = Format(Val(Trim(r("vender_startymd") & "")), "0000-00-00")
                .Cells(i, .Columns("중지일자").Index).Value = Format(Val(Trim(r("vender_endymd") & "")), "0000-00-00")
                .Cells(i, .Columns("no").Index).Value = Trim(r("vender_auto") & "")
                .Cells(i, .Columns("주소").Index).Value = Trim(r("vender_address") & "")

                ' Both sides are 8-digit yyyyMMdd text, so string order is date order; rows whose
                ' end date is before today, or empty, are painted yellow.
                If Trim(r("vender_endymd") & "") < Format(Today, "yyyyMMdd") Then
                    .Rows(i).BackColor = Color.Yellow
                End If

                i = i + 1
            Next

        End With

    End Sub

    ''' <summary>
    ''' Resets the Vender structure's fields to empty strings before it is refilled; the controls
    ''' are not touched.
    ''' </summary>
    Private Sub VenderClear()

        With Vender
            .Code = ""
            .Name = ""
            .AltName = ""
            .Representative = ""
            .Tel = ""
            .Fax = ""
            .Email = ""
            .UpCode = ""
            .Uptae = ""
            .Upjong = ""
            .StartDate = ""
            .EndDate = ""
        End With

    End Sub

    ''' <summary>
    ''' Resets the controls to new-record mode: code editable, fields blank, start date today, end
    ''' date 9999-12-31, both images removed, NewVender True.
    ''' </summary>
    Private Sub VenderObjClear()

        txtCode.Enabled = True

        txtCode.Text = ""
        txtVender.Text = ""
        txtVender2.Text = ""
        txtSaup.Text = ""
        txtCeo.Text = ""
        txtTel.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtUpCode.Text = ""
        txtUptae.Text = ""
        txtUpjong.Text = ""
        StartDatePicker.Value = Now
        EndDatePicker.Value = "9999-12-31"
        txtAddress.Text = ""
        StampPictureBox.Image = Nothing
        pbox2.Image = Nothing

        NewVender = True

    End Sub

    ''' <summary>
    ''' Deletes the record whose code is in txtCode, after confirmation.
    ''' </summary>
    Private Sub VenderDelete()

        Dim SQL As String
        Dim Auto As String

        Auto = Trim(txtCode.Text)

        ' A blank code, or the literal text "Null", has nothing to delete.
        If Auto = "" Or Auto = "Null" Then
            Call Msg("삭제 정보가 없습니다.")
            Exit Sub
        End If

        SQL = " DELETE FROM vender WHERE vender_auto = '" & SqlText(Auto) & "' "

        ' Any answer except No goes ahead.
        If Msg("삭제 하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.No Then
            ' Logged before the delete, as LogVender reads the row back.
            Call LogVender(Trim(txtCode.Text), "D")

            Call My_EXECUTE(myCon, SQL, "care")

            ' The deleted record's data is cleared from both the structure and the panel.
            Call VenderClear()
            Call VenderObjClear()

            Popup("삭제 되었습니다.", Me, 2000)
        End If

    End Sub


    ''' <summary>
    ''' Writes the panel's contents to the vender table, then logs the change and resets the panel.
    ''' </summary>
    Private Sub VenderSave()

        Dim SQL As String
        Dim vSign As Boolean = False
        Dim vSign2 As Boolean = False
        Dim vSignB As Byte() = Nothing
        Dim vSignB2 As Byte() = Nothing

        ' The duplicate check runs only for new records, and before the blank check; a blank code
        ' reaches ChkBuCode as "0000".
        If NewVender = True And ChkBuCode(Trim(txtCode.Text)) = False Then
            Call Msg("존재하는 코드입니다." & vbNewLine & "새로운 코드를 입력해 주세요.")
            txtCode.Text = ""
            txtCode.Focus()
            Exit Sub
        End If

        If Trim(txtCode.Text) = "" Then
            Call Msg("거래처 코드가 없습니다.")
            Exit Sub
        End If

        ' The structure is cleared and rebuilt from the controls, so no value from an earlier load
        ' survives.
        Call VenderClear()

        With Vender

            If Trim(txtCode.Text) <> "" Then .Code = Trim(txtCode.Text)

            .Name = Trim(txtVender.Text)
            .AltName = Trim(txtVender2.Text)
            ' Hyphens are removed, so "123-45-67890" is stored as "1234567890", the 10-digit form
            ' ListLoad reformats.
            .Saup = Replace(Trim(txtSaup.Text), "-", "")
            .Representative = Trim(txtCeo.Text)
            .Tel = Trim(txtTel.Text)
            .Fax = Trim(txtFax.Text)
            .Email = Trim(txtEmail.Text)
            .UpCode = Trim(txtUpCode.Text)
            .Uptae = Trim(txtUptae.Text)
            .Upjong = Trim(txtUpjong.Text)
            ' Dates are stored as yyyyMMdd text, the form ListLoad and LogVender read back.
            .StartDate = Format(StartDatePicker.Value, "yyyyMMdd")
            .EndDate = Format(EndDatePicker.Value, "yyyyMMdd")
            .Address = Trim(txtAddress.Text)

        End With

        ' A business number that is non-empty but not 10 characters long needs the user's
        ' confirmation; No cancels the whole save.
        If Vender.Saup <> "" Then
            If Vender.Saup.Length <> 10 Then
                If Msg("사업자 코드가 잘못되었습니다." & vbNewLine & "그래도 저장하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
            End If
        End If

        Dim TemporaryPicBoxImageVariable As System.Drawing.Image = StampPictureBox.Image

        If TemporaryPicBoxImageVariable Is Nothing Then
            vSign = False
        Else
            ' The image is copied into a new Bitmap and encoded as PNG; the flag records whether
            ' there is a blob to bind.
            vSignB = ImageToBytes(New System.Drawing.Bitmap(StampPictureBox.Image), Drawing.Imaging.ImageFormat.Png)
            vSign = True
        End If

        Dim TemporaryPicBoxImageVariable2 As System.Drawing.Image = pbox2.Image

        If TemporaryPicBoxImageVariable2 Is Nothing Then
            vSign2 = False
        Else
            vSignB2 = ImageToBytes(New System.Drawing.Bitmap(pbox2.Image), Drawing.Imaging.ImageFormat.Png)
            vSign2 = True
        End If

        ' One REPLACE statement serves both adding and editing; NewVender only changes the check
        ' before it and the log type after it.
        SQL = " REPLACE vender SET "
        SQL = SQL & " vender_auto = '" & SqlText(Vender.Code) & "' "
        SQL = SQL & " ,vender_nm = '" & SqlText(Vender.Name) & "' "
        SQL = SQL & " ,vender_nm2 = '" & SqlText(Vender.AltName) & "' "
        SQL = SQL & " ,vender_saup = '" & SqlText(Vender.Saup) & "' "
        SQL = SQL & " ,vender_ceo = '" & SqlText(Vender.Representative) & "' "
        SQL = SQL & " ,vender_tel = '" & SqlText(Vender.Tel) & "' "
        SQL = SQL & " ,vender_fax = '" & SqlText(Vender.Fax) & "' "
        SQL = SQL & " ,vender_email = '" & SqlText(Vender.Email) & "' "
        SQL = SQL & " ,vender_upcode = '" & SqlText(Vender.UpCode) & "' "
        SQL = SQL & " ,vender_uptae = '" & SqlText(Vender.Uptae) & "' "
        SQL = SQL & " ,vender_upjong = '" & SqlText(Vender.Upjong) & "' "
        SQL = SQL & " ,vender_startymd = '" & Vender.StartDate & "' "
        SQL = SQL & " ,vender_endymd = '" & Vender.EndDate & "' "
        SQL = SQL & " ,vender_address = '" & SqlText(Vender.Address) & "' "
        ' With an image the column gets placeholder ?1, bound by byteToBlobField; without one it
        ' is set to an empty string and the array slot stays Nothing.
        If vSign = True Then
            SQL = SQL & " ,vender_sign = ?1 "
        Else
            SQL = SQL & " ,vender_sign = '' "
        End If
        If vSign2 = True Then
            SQL = SQL & " ,vender_sign2 = ?2 "
        Else
            SQL = SQL & " ,vender_sign2 = '' "
        End If

        ' The array order must match the placeholders: index 0 for ?1 (vender_sign), index 1 for
        ' ?2 (vender_sign2).
        Call byteToBlobField(myCon, SQL, "care", New Byte()() {vSignB, vSignB2})

        ' Logging comes after the write, so LogVender copies the values just saved.
        If NewVender = True Then
            Call LogVender(Trim(txtCode.Text), "A")
            Popup("저장 되었습니다.", Me, 2000)
        Else
            Call LogVender(Trim(txtCode.Text), "U")
            Popup("수정 되었습니다.", Me, 2000)
        End If

        ' The panel returns to new-record mode after every completed save.
        Call VenderClear()
        Call VenderObjClear()

    End Sub

    ''' <summary>
    ''' Copies the current table row for the code into venderlog, adding a yyyyMMddHHmmss timestamp,
    ''' the user, COMNAME and the type letter ("A", "U" or "D"); if the row is not found, nothing is
    ''' logged.
    ''' </summary>
    Private Sub LogVender(Auto As String, Type As String)

        Dim SQL As String
        Dim Data As frmCareVender.VenderCode
        Dim ds As DataTable

        SQL = " SELECT * FROM vender WHERE vender_auto = '" & SqlText(Auto) & "' "
        ds = My_SELECT(myCon, SQL, "care")

        If ds.Rows.Count <> 0 Then

            Data.Code = Trim(ds.Rows(0)("vender_auto"))
            Data.Name = Trim(ds.Rows(0)("vender_nm"))
            Data.AltName = Trim(ds.Rows(0)("vender_nm2"))
            Data.Saup = Trim(ds.Rows(0)("vender_saup"))
            Data.Representative = Trim(ds.Rows(0)("vender_ceo"))
            Data.Tel = Trim(ds.Rows(0)("vender_tel"))
            Data.Fax = Trim(ds.Rows(0)("vender_fax"))
            Data.Email = Trim(ds.Rows(0)("vender_email"))
            Data.UpCode = Trim(ds.Rows(0)("vender_upcode"))
            Data.Uptae = Trim(ds.Rows(0)("vender_uptae"))
            Data.Upjong = Trim(ds.Rows(0)("vender_upjong"))
            Data.StartDate = Trim(ds.Rows(0)("vender_startymd"))
            Data.EndDate = Trim(ds.Rows(0)("vender_endymd"))
            Data.StatusFlag = Trim(ds.Rows(0)("vender_dc"))
            Data.CreateDT = Trim(ds.Rows(0)("vender_createdt"))
            Data.Address = Trim(ds.Rows(0)("vender_address"))

            SQL = " REPLACE INTO venderlog ( "
            SQL = SQL & " vl_date, vl_user, vl_com, vl_type, vender_auto, vender_nm, vender_nm2, vender_saup, vender_ceo, vender_tel, vender_fax, "
            SQL = SQL & " vender_email, vender_upcode, vender_uptae, vender_upjong, vender_startymd, vender_endymd, vender_createdt, vender_dc, vender_address "
            SQL = SQL & " ) VALUES ( "
            SQL = SQL & "  DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & SqlText(MUserID) & "', '" & SqlText(COMNAME) & "', '" & Type & "', "
            SQL = SQL & " '" & SqlText(Data.Code) & "', '" & SqlText(Data.Name) & "', '" & SqlText(Data.AltName) & "', '" & SqlText(Data.Saup) & "', '" & SqlText(Data.Representative) & "', '" & SqlText(Data.Tel) & "', '" & SqlText(Data.Fax) & "', '" & SqlText(Data.Email) & "', "
            ' The creation time is reformatted to "yyyy-MM-dd HH:mm:ss" for the log column.
            SQL = SQL & " '" & SqlText(Data.UpCode) & "', '" & SqlText(Data.Uptae) & "', '" & SqlText(Data.Upjong) & "', '" & SqlText(Data.StartDate) & "', '" & SqlText(Data.EndDate) & "', '" & Format(Data.CreateDT, "yyyy-MM-dd HH:mm:ss") & "', "
            SQL = SQL & " '" & SqlText(Data.StatusFlag) & "', '" & SqlText(Data.Address) & "' ) "

            Call My_EXECUTE(myCon, SQL, "care")

        End If

    End Sub

    ''' <summary>
    ''' Runs on each change: non-numeric, non-blank text is wiped with a message, and text longer
    ''' than 4 characters is cut to the first 4 with the caret moved to the end.
    ''' </summary>
    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtCode.TextChanged
        If Not IsNumeric(Trim(sender.text)) Then
            If Trim(sender.text) <> "" Then
                Msg("거래처 코드의 값은 숫자만 가능합니다.")
                sender.text = ""
            End If
        ElseIf Len(Trim(sender.text)) > 4 Then
            Msg("거래처 코드의 값은 4글자까지 입력 가능합니다.")
            sender.text = Strings.Left(sender.text, 4)
            sender.Select(4, 0)
        End If
    End Sub

    Private Sub txtCode_Leave(sender As Object, e As EventArgs) Handles txtCode.Leave

        ' Any value whose Val is zero is rejected, so "0", "00" and "0000" are all refused and
        ' focus returns to the box.
        If Trim(sender.text) = "0000" Or (Trim(sender.text) <> "" AndAlso Val(Trim(sender.text)) = 0) Then
            Msg("0000 코드는 사용 할 수 없는 코드입니다." & vbNewLine & "새로운 코드를 입력해 주세요.")
            sender.text = ""
            sender.focus()
            Exit Sub
        ElseIf Trim(sender.text) = "9999" Then
            Msg("9999 코드는 사용 할 수 없는 코드입니다." & vbNewLine & "새로운 코드를 입력해 주세요.")
            sender.text = ""
            sender.focus()
            Exit Sub
        Else
            ' Accepted codes are left-padded to four digits, e.g. "7" becomes "0007", the form
            ' used as vender_auto.
            If Trim(sender.text) <> "" Then sender.text = Format(Val(Trim(sender.text)), "0000")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the next control as Tab would, in every detail field except txtCode.
    ''' </summary>
    Private Sub txtUpjong_KeyDown(sender As Object, e As KeyEventArgs) _
        Handles txtCeo.KeyDown, txtSaup.KeyDown, txtVender2.KeyDown, txtVender.KeyDown, txtTel.KeyDown, txtFax.KeyDown, txtEmail.KeyDown _
        , txtUpCode.KeyDown, txtUptae.KeyDown, txtUpjong.KeyDown, StartDatePicker.KeyDown, EndDatePicker.KeyDown, txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
    End Sub


    Private Sub txtCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown
        Dim idxnum As Integer
        ' Non-numeric or blank text gives 0, so only a positive number loads a record.
        idxnum = If(Trim(sender.text) <> "" And IsNumeric(Trim(sender.text)), sender.text, 0)
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(sender.text) And idxnum > 0 Then
                ' E.g. "12" is looked up as "0012"; if no row matches, the panel stays as it is,
                ' in new-record mode.
                Call VenderLead(Format(Val(sender.text), "0000"))
            End If
            ' Tab is sent whether or not a record was loaded.
            SendKeys.Send("{tab}")
        End If
    End Sub

    ''' <summary>
    ''' Returns True when no row has the code, i.e. the code is free; the code is padded first, so
    ''' "5" is checked as "0005".
    ''' </summary>
    Private Function ChkBuCode(Auto As String) As Boolean

        Dim SQL As String
        Dim ds As DataTable

        SQL = " SELECT vender_auto FROM vender WHERE vender_auto = '" & Format(Val(Auto), "0000") & "' "
        ds = My_SELECT(myCon, SQL, "care")

        If ds.Rows.Count <> 0 Then
            ChkBuCode = False
        Else
            ChkBuCode = True
        End If

    End Function

    ''' <summary>
    ''' Loads an existing record into the panel by its four-digit code, locking the code box and
    ''' leaving txtCode's text as typed.
    ''' </summary>
    Private Sub VenderLead(uVen As Object)

        Dim Data As frmCareVender.VenderCode
        Dim SQL As String
        Dim ds As DataTable

        SQL = " SELECT * FROM vender WHERE vender_auto = '" & uVen & "' "
        ds = My_SELECT(myCon, SQL, "care")

        If ds.Rows.Count <> 0 Then
            NewVender = False
            txtCode.Enabled = False

            Data.Code = Trim(ds.Rows(0)("vender_auto"))
            Data.Name = Trim(ds.Rows(0)("vender_nm"))
            Data.AltName = Trim(ds.Rows(0)("vender_nm2"))
            Data.Saup = Trim(ds.Rows(0)("vender_saup"))
            Data.Representative = Trim(ds.Rows(0)("vender_ceo"))
            Data.Tel = Trim(ds.Rows(0)("vender_tel"))
            Data.Fax = Trim(ds.Rows(0)("vender_fax"))
            Data.Email = Trim(ds.Rows(0)("vender_email"))
            Data.UpCode = Trim(ds.Rows(0)("vender_upcode"))
            Data.Uptae = Trim(ds.Rows(0)("vender_uptae"))
            Data.Upjong = Trim(ds.Rows(0)("vender_upjong"))
            Data.StartDate = Trim(ds.Rows(0)("vender_startymd"))
            Data.EndDate = Trim(ds.Rows(0)("vender_endymd"))
            Data.StatusFlag = Trim(ds.Rows(0)("vender_dc"))
            Data.CreateDT = Trim(ds.Rows(0)("vender_createdt"))
            Data.Address = Trim(ds.Rows(0)("vender_address") & "")

            txtVender.Text = Data.Name
            txtVender2.Text = Data.AltName
            ' A 10-digit business number is masked, e.g. "1234567890" shows as "123-45-67890".
            txtSaup.Text = If(Data.Saup.Length = 10, Format(Val(Data.Saup), "000-00-00000"), Data.Saup)
            txtCeo.Text = Data.Representative
            txtTel.Text = Data.Tel
            txtFax.Text = Data.Fax
            txtEmail.Text = Data.Email
            txtUpCode.Text = Data.UpCode
            txtUptae.Text = Data.Uptae
            txtUpjong.Text = Data.Upjong
            ' The stored yyyyMMdd values are hyphenated before conversion to picker dates.
            StartDatePicker.Value = Format(Val(Data.StartDate), "0000-00-00")
            EndDatePicker.Value = Format(Val(Data.EndDate), "0000-00-00")
            txtAddress.Text = Data.Address
            Call VenderSignRead(Data.Code)

        End If

    End Sub


    ''' <summary>
    ''' Unlocks editing and fills the list; reached only after the admin or password check.
    ''' </summary>
    Private Sub StartLoad()
        CompanyInfoPanel.Enabled = True
        btnSave.Enabled = True
        btnDelete.Enabled = True
        btnCancle.Enabled = True
        Call ListLoad()
    End Sub

    ''' <summary>
    ''' Shared by both picture boxes: the chosen file is loaded into whichever box was clicked and
    ''' zoomed to fit.
    ''' </summary>
    Private Sub pbox_Click(sender As Object, e As EventArgs) Handles StampPictureBox.Click, pbox2.Click
        Dim openFile As New OpenFileDialog
        openFile.Title = "Picture Dialog"
        openFile.Filter = "모든파일 (*.*)|*.*"

        If openFile.ShowDialog() = DialogResult.OK Then
            sender.Image = Image.FromFile(openFile.FileName)

            'pictureBox 사이즈에 맞게 도면 이미지 사이즈 조절
            sender.SizeMode = PictureBoxSizeMode.Zoom

            sender.Refresh()
        End If
        openFile = Nothing
    End Sub

    ''' <summary>
    ''' Encodes the bitmap in the given format through a memory stream and returns the bytes.
    ''' </summary>
    Private Shared Function ImageToBytes(ByVal bmp As System.Drawing.Bitmap,
ByVal imgFormat As System.Drawing.Imaging.ImageFormat) As Byte()

        Using msExtension As New MemoryStream()
            bmp.Save(msExtension, imgFormat)
            Return msExtension.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Reads both image columns for the code; a DBNull column leaves its box unchanged, so callers
    ''' clear the boxes first.
    ''' </summary>
    Private Sub VenderSignRead(Auto As String)
        Dim sql As String
        Dim ds As DataTable
        Dim imageVal As Image
        Dim imageVal2 As Image

        sql = " SELECT vender_sign, vender_sign2 FROM vender WHERE vender_auto = '" & SqlText(Auto) & "' "
        ds = My_SELECT(myCon, sql, "care")

        If ds.Rows.Count <> 0 Then

            If Not TypeOf ds.Rows(0)("vender_sign") Is DBNull Then
                imageVal = ImgLoad(CType(ds.Rows(0)("vender_sign"), Byte()))
                StampPictureBox.Image = imageVal
                StampPictureBox.SizeMode = PictureBoxSizeMode.Zoom
            End If

            If Not TypeOf ds.Rows(0)("vender_sign2") Is DBNull Then
                imageVal2 = ImgLoad(CType(ds.Rows(0)("vender_sign2"), Byte()))
                pbox2.Image = imageVal2
                pbox2.SizeMode = PictureBoxSizeMode.Zoom
            End If
        End If
    End Sub

    Private Function ImgLoad(ByVal ImageByteArray As Byte()) As System.Drawing.Image
        Dim ReturnVal As System.Drawing.Image = Nothing

        Try
            ' An empty array, as written when a save had no image, gives Nothing, which clears the
            ' box.
            If ImageByteArray.Length > 0 Then
                Dim objMS As New System.IO.MemoryStream(ImageByteArray, True)
                objMS.Write(ImageByteArray, 0, ImageByteArray.Length)
                ReturnVal = New System.Drawing.Bitmap(objMS)
                objMS.Close()
            End If
        Catch ex As System.Exception
            Msg(ex.ToString)
        End Try

        Return ReturnVal
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal, e.g.
    ''' O'Neil becomes O''Neil; Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value & "", "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Empty handler; clicking the panel does nothing.
    ''' </summary>
    Private Sub pnlBon_Click(sender As Object, e As EventArgs) Handles CompanyInfoPanel.Click

    End Sub
End Class
