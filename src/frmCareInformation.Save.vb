Imports cspModCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmCareInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Validates the form and writes one snbaseinfo row per patient in sprChart. It returns False
    ''' at the first failed check, after showing a message, and True once every row is written. All
    ''' checks run before any database write, so a rejected form leaves the database untouched.
    ''' </summary>
    Friend Function baseSave() As Object

        If sprChart.Sheets(0).RowCount = 0 Then
            Msg("환자 리스트에 환자가 없습니다.")
            Return False
        End If

        Dim Info As New snBaseInfoRecord(True)
        Dim ymd As DateTime = dtpYmd.Value
        Dim SignKeep As String

        ' Only the first character of the trimmed combo text is used as the kind code, so the
        ' items are expected to start with their code digit.
        Dim Kind As String = Strings.Left(Trim(cmbKind.Text), 1)

        ' Change is a form-level flag set elsewhere. When it is False, the patient's vendor does
        ' not match the user's vendor, and nothing is saved.
        If Change = False Then
            Msg("환자의 거래처 정보가 사용자의 거래처와 맞지 않습니다." & vbCrLf & "환자의 거래처 정보를 변경해주세요.")
            Return False
        End If

        Info.Kind = Kind

        ' Val reads the leading digits of the first two characters and Format pads them to two
        ' places. For example, "5 " becomes "05". Text with no leading digit gives "00", which the
        ' range check below rejects.
        Info.snDay = Format(Val(Strings.Left(cmbSnDay.Text, 2)), "00")
        If Val(Info.snDay) < 1 Or Val(Info.snDay) > 31 Then
            Msg("수납일자를 선택하세요.!!")
            Return False
        End If

        ' Etc1 is set only when the box is checked. Otherwise it keeps whatever the
        ' snBaseInfoRecord constructor gave it.
        If chkDay.Checked = True Then
            Info.Etc1 = "1"
        End If

        ' The amount rules apply only to kind "1". For other kinds, all six amounts keep their
        ' constructor values. Those are the same kinds for which cmbKind_SelectedIndexChanged
        ' disables the amount groups.
        If Kind = "1" Then

            ' At least one of the three monthly amounts must be non-zero, because a kind "1"
            ' agreement with no amount at all is refused.
            If tVal(txtCareKumak.Text) = 0 And tVal(txtDaiperKumak.Text) = 0 And tVal(txtEtcKumak.Text) = 0 Then
                Msg("환자의 약정금액이 없습니다. 약정금액을 입력해 주세요.")
                Return False
            End If

            Info.careKumak = CDbl(tVal(txtCareKumak.Text))
            Info.careDayKumak = CDbl(tVal(txtCareDayKumak.Text))

            ' Each monthly amount above zero needs a daily amount. The daily amount may not exceed
            ' the monthly one, for example 900000 monthly against 30000 daily. The same pair of
            ' checks repeats for diapers and other charges.
            If Info.careKumak > 0 And Info.careDayKumak = 0 Then
                Msg("간병비 월약정금액이 존재하는 경우는 간병비 일당금액을 입력하여야 합니다.!!")
                Return False
            End If

            If Info.careKumak < Info.careDayKumak Then
                Msg("간병비 월약정금액이 일약정금액보다 더 적습니다.!!")
                Return False
            End If

            Info.daiperKumak = CDbl(tVal(txtDaiperKumak.Text))
            Info.daiperDayKumak = CDbl(tVal(txtDaiperDayKumak.Text))

            If Info.daiperKumak > 0 And Info.daiperDayKumak = 0 Then
                Msg("기저귀 월약정금액이 존재하는 경우는 기저귀 일당금액을 입력하여야 합니다.!!")
                Return False
            End If


            If Info.daiperKumak < Info.daiperDayKumak Then
                Msg("기저귀 월약정금액이 일약정금액보다 더 적습니다.!!")
                Return False
            End If

            Info.etcKumak = CDbl(tVal(txtEtcKumak.Text))
            Info.etcDayKumak = CDbl(tVal(txtEtcDayKumak.Text))

            If Info.etcKumak > 0 And Info.etcDayKumak = 0 Then
                Msg("기타 월약정금액이 존재하는 경우는 기타 일당금액을 입력하여야 합니다.!!")
                Return False
            End If

            If Info.etcKumak < Info.etcDayKumak Then
                Msg("기타 월약정금액이 일약정금액보다 더 적습니다.!!")
                Return False
            End If
        End If

        ' The vendor code is the first four characters of the combo text, in the "code | name"
        ' form built by SetVender.
        Info.Vender = Strings.Left(Trim(cmbVender.Text), 4)

        ' "0000" is the "전체" item that SetVender adds for part "9" users. It is not a real vendor,
        ' so saving with it is refused.
        If Info.Vender = "" Or Info.Vender = "0000" Then
            Msg("기본정보 등록시 거래처는 반드시 입력해야 합니다.")
            Return False
        End If

        ' "9999" is the placeholder item for an unregistered vendor. It is saved only after the
        ' user confirms.
        If Info.Vender = "9999" Then
            If Msg("거래처의 정보가 미등록입니다. 미등록 코드로 저장하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Return False
        End If

        Info.calMethod = Trim(Strings.Left(cmbCalMethod.Text, 1))

        ' Method "0" leaves calDay to be worked out for each patient inside the loop. Method "2"
        ' takes the chosen day. Any other value is forced to method "1" with day "31".
        Select Case Info.calMethod
            Case "0"

            Case "2"

                Info.calDay = Strings.Left(cmbCalDay.Text, 2)

                ' The range check runs only when the day text is numeric, so non-numeric text
                ' reaches the database as it is.
                If IsNumeric(Info.calDay) And (Val(Info.calDay) < 1 Or Val(Info.calDay) > 31) Then
                    Msg(" 특정일자인경우 마감일자를 선택하세요.!!")
                    Return False
                End If

            Case Else

                Info.calMethod = "1"
                Info.calDay = "31"

        End Select

        ' Guardians are read only on tab 0, because tab 1 empties the guardian grid (see
        ' tabBase_SelectedTabChanged). Only the first two rows with a non-blank name are used, in
        ' grid order, and blank rows are skipped without using up a slot.
        If tabBase.SelectedTabIndex = 0 Then

            With sprBohoja.Sheets(0)
                Dim Cnt As Integer = 0
                For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    Dim BName As String = Trim(.Cells(i, .Columns("이름").Index).Value)
                    Dim BTel As String = Trim(.Cells(i, .Columns("전화번호").Index).Value)

                    If BName = "" Then Continue For

                    Cnt += 1

                    Select Case Cnt
                        Case 1
                            Info.guardianName = BName
                            Info.guardianTel = BTel
                        Case 2
                            Info.guardianName2 = BName
                            Info.guardianTel2 = BTel
                    End Select

                Next

            End With

        End If

        ' Discount percentages are clamped to the range 0 to 100. For example, 120 is stored as
        ' 100 and -5 is stored as 0.
        Info.dcCarePer = CLng(tVal(txtDcCare.Text))
        Info.dcDaiperPer = CLng(tVal(txtDcDaiper.Text))
        Info.dcEtcPer = CLng(tVal(txtDcEtc.Text))

        If Info.dcCarePer < 0 Then Info.dcCarePer = 0
        If Info.dcCarePer > 100 Then Info.dcCarePer = 100
        If Info.dcDaiperPer < 0 Then Info.dcDaiperPer = 0
        If Info.dcDaiperPer > 100 Then Info.dcDaiperPer = 100
        If Info.dcEtcPer < 0 Then Info.dcEtcPer = 0
        If Info.dcEtcPer > 100 Then Info.dcEtcPer = 100

        Info.Chamgo = GetStr(txtChamgo.Text)

        ' The same Info object is reused for every patient. The patient fields are overwritten on
        ' each row, while the agreement, vendor and guardian fields stay as validated above.
        For row As Integer = 0 To sprChart.Sheets(0).RowCount - 1

            With Info
                ' Each chart row must carry an ibwonRecord in the Tag of column 0. The patient
                ' identity comes from that Tag, not from the cell text.
                Dim ibwon As ibwonRecord = CType(sprChart.Sheets(0).Cells(row, 0).Tag, ibwonRecord)
                .itAuto = ibwon.itAuto
                .Chart = ibwon.Chart
                .Suname = ibwon.Suname
                .Ibymd = ibwon.Ibymd
                .Sex = ibwon.Sex
                .Age = ibwon.Age
                .bsCode = ibwon.bsCode
            End With

            ' sinfoUpdate is called for each patient before its new row is written, using the
            ' admission date and the form date.
            Call sinfoUpdate(Info.itAuto, Info.Chart, Info.Ibymd, ymd, True)

            ' Both values are yyyyMMdd strings, so a string comparison orders them as dates. A
            ' form date earlier than the admission date is replaced by the admission date.
            Info.Ymd = Format(ymd, "yyyyMMdd")

            If Info.Ymd < Trim(Info.Ibymd) Then Info.Ymd = Info.Ibymd

            '----> 마지막 적용 일자
            Info.lastYmd = sinfoLastYmdSeek(Info.itAuto, Info.Chart, Info.Ibymd, ymd)

            ' For method "0", the closing day is the day before the admission day. Admission on
            ' day 15 gives "14", and admission on day 01 gives 31. This is recomputed for each
            ' patient because admission dates differ.
            If Info.calMethod = "0" Then
                Info.calDay = Mid(Info.Ibymd, 7, 2)

                If Val(Info.calDay) = 1 Then
                    Info.calDay = 31
                Else
                    Info.calDay = Format(Val(Info.calDay) - 1, "00")
                End If
            End If

            ' The existence check has to run before the REPLACE, because afterwards the row exists
            ' either way. It decides whether the log entry is marked "A" for a new row or "U" for
            ' an overwrite.
            Dim SQL As String = " SELECT 1 FROM snbaseinfo WHERE sinfo_itauto = '" & Info.itAuto & "' AND sinfo_chart = '" & Info.Chart & "' "
            SQL = SQL & " AND sinfo_ibymd = '" & Info.Ibymd & "' AND sinfo_ymd = '" & Info.Ymd & "' "
            If My_SELECT(myCon, SQL, "care").Rows.Count = 0 Then
                SignKeep = "A"
            Else
                SignKeep = "U"
            End If

            ' REPLACE INTO writes the whole row each time. Free-text fields pass through SqlText
            ' so that quotes in names or notes do not break the literal.
            SQL = " REPLACE INTO snbaseinfo "
            SQL = SQL & " ( sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_lastymd, sinfo_kind, sinfo_calmethod, sinfo_calday, "
            SQL = SQL & " sinfo_snday, sinfo_carekumak, sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, "
            SQL = SQL & " sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, sinfo_guardiantel2, sinfo_dccareper, sinfo_dcdaiperper, "
            SQL = SQL & " sinfo_dcetcper, sinfo_chamgo, sinfo_etc1, sinfo_etc2, "
            SQL = SQL & " sinfo_etc3, sinfo_etc4, sinfo_etc5, sinfo_vender ) "
            SQL = SQL & " VALUES ( "
            SQL = SQL & " " & Info.itAuto & ", '" & Info.Chart & "', '" & Info.Ibymd & "', '" & Info.Ymd & "', '" & Info.lastYmd & "', '" & Info.Kind & "', '" & Info.calMethod & "', "
            SQL = SQL & " '" & Info.calDay & "', '" & Info.snDay & "', " & Info.careKumak & ", " & Info.careDayKumak & ", " & Info.daiperKumak & ", "
            SQL = SQL & " " & Info.daiperDayKumak & ", " & Info.etcKumak & ", " & Info.etcDayKumak & ", '" & SqlText(Info.guardianName) & "', '" & SqlText(Info.guardianTel) & "', '" & SqlText(Info.guardianName2) & "', "
            SQL = SQL & " '" & SqlText(Info.guardianTel2) & "', " & Info.dcCarePer & ", " & Info.dcDaiperPer & ", " & Info.dcEtcPer & ", '" & SqlText(Info.Chamgo) & "', '" & Info.Etc1 & "', "
            SQL = SQL & " '" & Info.Etc2 & "', '" & Info.Etc3 & "', '" & Info.Etc4 & "', '" & Info.Etc5 & "', '" & Info.Vender & "' ) "

            My_EXECUTE(myCon, SQL, "care")


            ' Guardians are saved to bohojalist only when the list holds exactly one patient,
            ' because the guardian grid describes a single chart.
            If sprChart.Sheets(0).RowCount = 1 Then
                Call BohojaSave(Info.Chart)
            End If

            ' A log entry is written for every patient, with the SignKeep mark found above.
            Call SaveSBinfoLog(Info, SignKeep)

        Next

        Return True

    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing. Otherwise it returns the text escaped by
    ''' MySqlHelper.EscapeString so it can sit inside single quotes in the built SQL.
    ''' </summary>
    Private Function SqlText(Value As String) As String

        If Value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Value)

    End Function

    ''' <summary>
    ''' The month box's WatermarkText holds the last monthly amount used. The daily amount is
    ''' recalculated only when the monthly amount has changed, so a daily amount the user typed
    ''' survives later checks. For example, 900000 gives RoundD(30000) in the day box.
    ''' </summary>
    Private Sub dayKumakCheck(txtMonth As DevComponents.DotNetBar.Controls.TextBoxX, txtDay As DevComponents.DotNetBar.Controls.TextBoxX)

        Dim m1 As Double = CDbl(tVal(txtMonth.Text))
        Dim m2 As Double

        ' A zero or empty monthly amount always forces the daily amount to 0.
        If m1 = 0 Then
            txtDay.Text = 0
            Exit Sub
        End If

        m2 = CDbl(tVal(txtMonth.WatermarkText))
        Dim d1 As Double = CDbl(tVal(txtDay.Text))

        If m1 <> m2 Then
            d1 = RoundD(m1 / 30)
            txtDay.Text = d1
            txtMonth.WatermarkText = m1
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the vendor combo. Users of part "9" get "0000 | 전체" and every active vendor. Other
    ''' users see only their own vendor (mUsrR.Bu), plus "9999 | 미등록" for everyone.
    ''' </summary>
    Private Sub SetVender()

        Dim SQL As String
        Dim VcodeSign As String = ""

        cmbVender.Items.Clear()
        If mUsrR.Part = "9" Then cmbVender.Items.Add("0000 | 전체")
        cmbVender.Items.Add("9999 | 미등록")

        '해당 사용자 거래처 콤보에 출력
        SQL = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        ' Only vendors whose end date is today or later and whose vender_dc is "0" are listed.
        If mUsrR.Part <> "9" Then SQL = SQL & " AND vender_auto = '" & mUsrR.Bu & "' "

        Dim dt As DataTable = My_SELECT(myCon, SQL, "care")

        ' With no matching vendors, index 0 is selected. That is "0000 | 전체" for part "9" and
        ' "9999 | 미등록" otherwise.
        If dt.Rows.Count = 0 Then
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each dr As DataRow In dt.Rows
            cmbVender.Items.Add(Trim(dr("vender_auto") & "") & " | " & Trim(dr("vender_nm") & ""))
            If Trim(dr("vender_auto") & "") = mUsrR.Bu Then
                VcodeSign = Trim(dr("vender_auto") & "") & " | " & Trim(dr("vender_nm") & "")
            End If
        Next

        ' The user's own vendor is preselected when it is listed. Otherwise the first item is
        ' selected.
        If VcodeSign <> "" Then
            cmbVender.SelectedItem = VcodeSign
        Else
            cmbVender.SelectedIndex = 0
        End If

        dt = Nothing

    End Sub

    ''' <summary>
    ''' "9999" maps to "미등록" without a query. An unknown code returns an empty string.
    ''' </summary>
    Private Function LoadVenNM(Code As String) As String

        If Code = "9999" Then
            LoadVenNM = "미등록"
        Else

            Dim SQL As String
            Dim dt As DataTable

            SQL = " SELECT vender_nm FROM vender WHERE vender_auto = '" & Code & "' "

            dt = My_SELECT(myCon, SQL, "care")

            If dt.Rows.Count = 0 Then
                LoadVenNM = ""
            Else
                LoadVenNM = Trim(dt.Rows(0)("vender_nm") & "")
            End If

        End If

    End Function

    Private Sub cmbCalMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCalMethod.SelectedIndexChanged

        ' Event handlers return early until FormLoadChk is set, so filling controls during load
        ' does not trigger them.
        If FormLoadChk = False Then Exit Sub

        Dim Ch As String = Trim(Strings.Left(cmbCalMethod.Text, 1))

        ' Only method "2" ("특정일자") uses a chosen closing day. For other methods the day combo is
        ' cleared and disabled.
        If Ch = "2" Then
            cmbCalDay.Enabled = True
            Call DayComboSet(cmbCalDay)
        Else
            cmbCalDay.Text = ""
            cmbCalDay.Enabled = False
        End If

    End Sub

    Private Sub tabBase_SelectedTabChanged(sender As System.Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabBase.SelectedTabChanged

        If FormLoadChk = False Then Exit Sub

        ' Tab 1 disables the guardian grid and resets it to 10 empty rows. This is why baseSave
        ' reads guardians only on tab 0.
        Select Case tabBase.SelectedTabIndex
            Case 0 '보호자 기본정보

                sprBohoja.Enabled = True
                baseClear(False)

            Case 1 '간병기록

                sprBohoja.Enabled = False

                sprBohoja.Sheets(0).RowCount = 0
                sprBohoja.Sheets(0).RowCount = 10

        End Select

    End Sub

    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.ValueChanged

        If FormLoadChk = False Then Exit Sub

        ' Both day combos are refilled whenever the date changes, through DayComboSet.
        Call DayComboSet(cmbCalDay)
        Call DayComboSet(cmbSnDay)

    End Sub

    '-----> 환자 정보 삭제
    Private Sub sprInfo_KeyDown(sender As Object, e As KeyEventArgs) Handles sprInfo.KeyDown
        If e.KeyCode = Keys.Delete Then
            Call oneDelete(sprInfo.Sheets(0).ActiveRowIndex)
        End If

    End Sub

    '-----> 환자 리스트 삭제
    Private Sub sprChart_KeyDown(sender As Object, e As KeyEventArgs) Handles sprChart.KeyDown

        If e.KeyCode = Keys.Delete Then
            With sprChart.Sheets(0)
                If .RowCount = 0 Then Exit Sub
                ' Removes the row from the patient list only. No database row is touched, and the
                ' row is simply left out of the next save.
                .RemoveRows(.ActiveRowIndex, 1)
            End With
        End If

    End Sub

    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter

        ' The previous selection is kept, because SetVender clears the items. It is restored only
        ' if the same text is still listed after the refresh.
        Dim venSel As Object = cmbVender.SelectedItem
        Call SetVender()
        If venSel IsNot Nothing AndAlso cmbVender.Items.Contains(venSel) Then cmbVender.SelectedItem = venSel

    End Sub

    Private Sub cmbKind_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbKind.SelectedIndexChanged

        Dim Kind As String = Strings.Left(Trim(sender.text), 1)

        ' The three amount groups are editable only for kind "1", the same kind whose amounts
        ' baseSave validates.
        If Kind = "1" Then
            grpCare0.Enabled = True
            grpCare1.Enabled = True
            grpCare2.Enabled = True
        Else
            grpCare0.Enabled = False
            grpCare1.Enabled = False
            grpCare2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Holds one bohojalist row. Auto is its key, and 0 means the row was never saved.
    ''' </summary>
    Private Structure bohojaRecord
        Dim Auto As Integer
        Dim Seq As Integer
        Dim Name As String
        Dim Tel As String
        Dim Kwange As String
        Dim Sms As String
    End Structure

    Private Sub BohojaDisplay(Chart As String)

        With sprBohoja.Sheets(0)

            ' The grid is reset to 10 blank rows and grows by 5 whenever the rows from the
            ' database fill it. For example, 12 guardians leave 15 rows.
            .RowCount = 0
            .RowCount = 10

            Dim SQL As String

            SQL = " SELECT bo_auto, bo_seq, bo_name, bo_tel, bo_kwange, bo_sms FROM bohojalist "
            SQL += String.Format(" WHERE bo_chart = '{0}'", Chart)
            SQL += "  ORDER BY bo_seq "

            Dim dt As DataTable = My_SELECT(myCon, SQL, "care")

            If dt.Rows.Count > 0 Then
                Dim Index As Integer = -1

                For Each dr As DataRow In dt.Rows

                    Dim boh As New bohojaRecord

                    boh.Auto = dr("bo_auto")
                    boh.Seq = dr("bo_seq")
                    boh.Name = dr("bo_name")
                    boh.Tel = dr("bo_tel")
                    boh.Kwange = dr("bo_kwange")
                    boh.Sms = dr("bo_sms")

                    Index += 1
                    If Index >= .RowCount Then
                        .RowCount += 5
                    End If

                    ' The record is stored in the Tag of column 0 so that BohojaSave and the
                    ' Delete key can tell saved rows from new ones by their Auto.
                    .Cells(Index, 0).Tag = boh
                    .Cells(Index, .Columns("이름").Index).Value = boh.Name
                    .Cells(Index, .Columns("전화번호").Index).Value = boh.Tel
                    .Cells(Index, .Columns("관계").Index).Value = boh.Kwange

                Next

            End If

            dt.Dispose()

        End With

    End Sub

    ''' <summary>
    ''' Builds every statement first and sends them as one ";"-joined call. Saved rows that are
    ''' hidden or have a blank name are deleted. Named rows are inserted or updated, with bo_seq
    ''' renumbered 1, 2, 3 in grid order, skipping deleted and blank rows.
    ''' </summary>
    Private Sub BohojaSave(Chart As String)

        With sprBohoja.Sheets(0)

            Dim sqls As New List(Of String)

            Dim seq As Integer = 0
            For index As Integer = 0 To .RowCount - 1
                ' Rows without a bohojaRecord Tag are new, so they are written with bo_auto 0.
                Dim auto As Integer = If(TypeOf .Cells(index, 0).Tag Is bohojaRecord, CType(.Cells(index, 0).Tag, bohojaRecord).Auto, 0)
                Dim name As String = Trim(.Cells(index, .Columns("이름").Index).Value)
                Dim tel As String = Trim(.Cells(index, .Columns("전화번호").Index).Value)
                Dim kwa As String = Trim(.Cells(index, .Columns("관계").Index).Value)

                ' A hidden row is one that the Delete key marked in sprBohoja_KeyDown.
                If auto > 0 AndAlso (Not .Rows(index).Visible Or name = "") Then 'Delete

                    sqls.Add(String.Format("DELETE FROM bohojalist WHERE bo_auto = {0}", auto))

                ElseIf name <> "" Then

                    seq += 1

                    Dim sql As String = " INSERT bohojalist SET "
                    sql += String.Format(" bo_auto = {0},", auto)
                    sql += String.Format(" bo_chart = '{0}',", Chart)
                    sql += String.Format(" bo_seq = {0},", seq)
                    sql += String.Format(" bo_name = '{0}',", SqlText(name))
                    sql += String.Format(" bo_tel = '{0}',", SqlText(tel))
                    sql += String.Format(" bo_kwange = '{0}' ", SqlText(kwa))
                    ' On a duplicate key, the sequence, name, phone and relation are updated in
                    ' place instead of adding a row.
                    sql += " ON DUPLICATE KEY UPDATE "
                    sql += " bo_seq = VALUES(bo_seq), "
                    sql += " bo_name = VALUES(bo_name), "
                    sql += " bo_tel = VALUES(bo_tel), "
                    sql += " bo_kwange = VALUES(bo_kwange) "

                    sqls.Add(sql)
                End If
            Next


            If sqls.Count > 0 Then
                My_EXECUTE(myCon, Join(sqls.ToArray, ";"), "care")
            End If

        End With
    End Sub

    Private Sub sprBohoja_KeyDown(sender As Object, e As KeyEventArgs) Handles sprBohoja.KeyDown
        With sprBohoja.Sheets(0)

            Dim index As Integer = .ActiveRowIndex

            ' Without an active row there is nothing to insert before or delete.
            If index < 0 Then Exit Sub

            Select Case e.KeyCode
                Case Keys.Insert
                    .AddRows(index, 1)
                Case Keys.Delete

                    Dim Auto As Integer = If(TypeOf .Cells(index, 0).Tag Is bohojaRecord, CType(.Cells(index, 0).Tag, bohojaRecord).Auto, 0)

                    ' A saved row is only hidden, so that BohojaSave can later issue its DELETE,
                    ' and focus moves to the next visible row. An unsaved row is removed outright
                    ' and one blank row is appended to keep the grid size.
                    If Auto > 0 Then
                        .Rows(index).Visible = False
                        For row As Integer = index + 1 To .RowCount - 1
                            If .Rows(row).Visible Then
                                .SetActiveCell(row, .ActiveColumnIndex)
                                Exit For
                            End If
                        Next
                    Else
                        .RemoveRows(index, 1)
                        .RowCount += 1
                    End If

            End Select
        End With
    End Sub

End Class
