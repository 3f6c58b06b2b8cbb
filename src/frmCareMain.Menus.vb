' This partial form class spreads a lump payment across the rows of the batch grid and keeps the
' vendor combo box in step with the database. It also opens the related care forms and runs an
' idle countdown that closes the other open forms and asks for a new login. The shared flag
' FormLoadChk is cleared while the code sets combo text itself, so the change handlers do not
' reload the list at that moment. listLoad is called after a vendor, date, unknown-vendor or
' register dialog change. Every query is built as text, and each string value goes through
' EscapeSqlValue before it is wrapped in single quotes.
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon

Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm


#Region "공통 함수 "
    ''' <summary>
    ''' Spreads one payment group over sprBatch, working up from the last row; the group is the set
    ''' of columns named "name(CareName)". Rows take money while any is left. Worked case:
    ''' snCareKumak 90000 and careDcKumak 10000 give a pool of 100000, made of cash 60000, card
    ''' 30000 and discount 10000. A last row owing 70000 takes 60000 cash and 10000 card, leaving
    ''' 30000 in the pool. The row above owes 50000 and takes the remaining 20000 card plus 10000
    ''' discount, so its difference is 50000-30000=20000. Rows above that are cleared.
    ''' </summary>
    Private Sub spreadCalculateCare(CareName As String, snCareKumak As Double, careCashKumak As Double, careCardKumak As Double, careDcKumak As Double)
        Dim Suffix As String = CareName
        Dim tdKumak As snKumakRecord = Nothing
        tdKumak = New snKumakRecord
        ' Discount counts toward settling the unpaid amounts, so it is part of the pool that rows
        ' draw from.
        tdKumak.restKumak = snCareKumak + careDcKumak
        tdKumak.cashKumak = careCashKumak
        tdKumak.cardKumak = careCardKumak
        tdKumak.dcKumak = careDcKumak
        ' Sums the pre-discount column, but only over rows that were fully covered.
        Dim dcKumak As Double = 0

        With sprBatch.Sheets(0)
            For ii As Integer = .RowCount - 1 To 0 Step -1
                Dim mkumak As snKumakRecord = Nothing
                mkumak = New snKumakRecord
                ' Finds the column that belongs to this group: for example, "현금" with suffix "기저귀"
                ' looks up the column "현금(기저귀)".
                Dim FindColumnIndex = Function(colName As String) .Columns(colName & "(" & Suffix & ")").Index
                'BATCH 계산을 위한 GET VALUE
                mkumak.orestKumak = tVal(.Cells(ii, FindColumnIndex("미납")).Value)
                mkumak.sdcKumak = tVal(.Cells(ii, FindColumnIndex("선할인")).Value)
                'DB(미지정수납 등)에서 총금액을 초과하는 GRID수납금이 발생하여 수정
                'GRID총금액과 사전에 결정된  금액(선수금, BD금액)이 알맞게 배분되어야함
                If tdKumak.restKumak <= 0 Then
                    ' When the pool is used up, the row's column-0 check is cleared only if the
                    ' other two groups also have nothing unpaid. Otherwise the row stays selected
                    ' for those groups.
                    Dim totKumak As Double = 0
                    If Suffix <> "간병비" Then totKumak = totKumak + tVal(.Cells(ii, .Columns("미납(간병비)").Index).Value)
                    If Suffix <> "기저귀" Then totKumak = totKumak + tVal(.Cells(ii, .Columns("미납(기저귀)").Index).Value)
                    If Suffix <> "기타" Then totKumak = totKumak + tVal(.Cells(ii, .Columns("미납(기타)").Index).Value)
                    If totKumak <= 0 Then
                        If .Cells(ii, 0).Value = True Then .Cells(ii, 0).Value = False
                    End If
                    ' Rows left unserved show blank amounts and their full unpaid sum as the
                    ' difference.
                    .Cells(ii, FindColumnIndex("현금")).Value = ""
                    .Cells(ii, FindColumnIndex("카드")).Value = ""
                    .Cells(ii, FindColumnIndex("할인")).Value = ""
                    .Cells(ii, FindColumnIndex("수납차액")).Value = Format(mkumak.orestKumak, "#,##0")
                Else
                    ' The pool covers this row's whole unpaid amount.
                    If tdKumak.restKumak >= mkumak.orestKumak Then
                        mkumak.snKumak = mkumak.orestKumak
                        mkumak.restKumak = mkumak.orestKumak
                        ' Payment kinds are drawn in a fixed order: cash, then card, then
                        ' discount. Each takes the smaller of what the row still owes and what is
                        ' left of that kind, and lowers both by that amount.
                        If tdKumak.cashKumak > 0 Then
                            If mkumak.restKumak >= tdKumak.cashKumak Then
                                mkumak.cashKumak = tdKumak.cashKumak
                                tdKumak.cashKumak = 0
                            Else
                                mkumak.cashKumak = mkumak.restKumak
                                tdKumak.cashKumak = tdKumak.cashKumak - mkumak.cashKumak
                            End If
                            mkumak.restKumak = mkumak.restKumak - mkumak.cashKumak
                        End If
                        If mkumak.restKumak > 0 And tdKumak.cardKumak > 0 Then
                            If mkumak.restKumak >= tdKumak.cardKumak Then
                                mkumak.cardKumak = tdKumak.cardKumak
                                tdKumak.cardKumak = 0
                            Else
                                mkumak.cardKumak = mkumak.restKumak
                                tdKumak.cardKumak = tdKumak.cardKumak - mkumak.cardKumak
                            End If
                            mkumak.restKumak = mkumak.restKumak - mkumak.cardKumak
                        End If

                        If mkumak.restKumak > 0 And tdKumak.dcKumak > 0 Then
                            If mkumak.restKumak >= tdKumak.dcKumak Then
                                mkumak.dcKumak = tdKumak.dcKumak
                                tdKumak.dcKumak = 0
                            Else
                                mkumak.dcKumak = mkumak.restKumak
                                tdKumak.dcKumak = tdKumak.dcKumak - mkumak.dcKumak
                            End If
                            mkumak.restKumak = mkumak.restKumak - mkumak.dcKumak
                        End If

                        If mkumak.sdcKumak > 0 Then dcKumak += mkumak.sdcKumak

                        ' The difference is forced to 0 because the row counts as fully paid from
                        ' the pool. This holds even if the cash, card and discount balances ran
                        ' short of its unpaid amount.
                        mkumak.restKumak = 0

                    Else
                        ' Partial coverage: the row gets only what is left in the pool.
                        mkumak.snKumak = tdKumak.restKumak
                        mkumak.restKumak = mkumak.orestKumak
                        If tdKumak.cashKumak > 0 Then
                            If mkumak.restKumak >= tdKumak.cashKumak Then
                                mkumak.cashKumak = tdKumak.cashKumak
                                tdKumak.cashKumak = 0
                            Else
                                mkumak.cashKumak = mkumak.restKumak
                                tdKumak.cashKumak = tdKumak.cashKumak - mkumak.cashKumak
                            End If
                            mkumak.restKumak = mkumak.restKumak - mkumak.cashKumak
                        End If
                        If mkumak.restKumak > 0 And tdKumak.cardKumak > 0 Then
                            If mkumak.restKumak >= tdKumak.cardKumak Then
                                mkumak.cardKumak = tdKumak.cardKumak
                                tdKumak.cardKumak = 0
                            Else
                                mkumak.cardKumak = mkumak.restKumak
                                tdKumak.cardKumak = tdKumak.cardKumak - mkumak.cardKumak
                            End If
                            mkumak.restKumak = mkumak.restKumak - mkumak.cardKumak
                        End If

                        If mkumak.restKumak > 0 And tdKumak.dcKumak > 0 Then
                            If mkumak.restKumak >= tdKumak.dcKumak Then
                                mkumak.dcKumak = tdKumak.dcKumak
                                tdKumak.dcKumak = 0
                            Else
                                mkumak.dcKumak = mkumak.restKumak
                                tdKumak.dcKumak = tdKumak.dcKumak - mkumak.dcKumak
                            End If
                            mkumak.restKumak = mkumak.restKumak - mkumak.dcKumak
                        End If
                        ' The difference is the unpaid amount minus the pool left over, taken
                        ' before the pool is cut at the next step. For example, 50000 owed minus a
                        ' pool of 30000 gives 20000.
                        mkumak.restKumak = mkumak.orestKumak - tdKumak.restKumak
                    End If
                    ' The row's share comes out of the pool. In the partial branch this brings the
                    ' pool to 0, so every row above falls into the clearing branch.
                    tdKumak.restKumak = tdKumak.restKumak - mkumak.snKumak
                    ' Any row that received money is marked as selected.
                    If .Cells(ii, 0).Value = False Then .Cells(ii, 0).Value = True
                    .Cells(ii, FindColumnIndex("현금")).Value = Format(mkumak.cashKumak, "#,##0")
                    .Cells(ii, FindColumnIndex("카드")).Value = Format(mkumak.cardKumak, "#,##0")
                    .Cells(ii, FindColumnIndex("할인")).Value = Format(mkumak.dcKumak, "#,##0")
                    .Cells(ii, FindColumnIndex("수납차액")).Value = Format(mkumak.restKumak, "#,##0")
                End If
            Next

            ' The summed pre-discount amount goes into element 3 of the text-box group that
            ' matches the suffix. Any other suffix writes nothing.
            Select Case Suffix
                Case "간병비"
                    CType(txtCareKumak(3), System.Windows.Forms.TextBox).Text = dcKumak
                Case "기저귀"
                    CType(Me.txtDaiperKumak(3), System.Windows.Forms.TextBox).Text = dcKumak
                Case "기타"
                    CType(Me.txtEtcKumak(3), System.Windows.Forms.TextBox).Text = dcKumak
            End Select

        End With

    End Sub

#End Region

#Region "공통 금액 부분"
    ''' <summary>
    ''' Fills the bank amount with the sum of the first box of each group. The "#,###" format turns
    ''' a total of 0 into empty text, unlike the "#,##0" format used in the grid.
    ''' </summary>
    Private Sub BankKumakSetting()
        Dim CareKumak As Decimal = tVal(txtCareKumak0.Text)
        Dim DaiperKumak As Decimal = tVal(txtDaiperKumak0.Text)
        Dim EtcKumak As Decimal = tVal(txtEtcKumak0.Text)
        txtBankKumak.Text = Format(CareKumak + DaiperKumak + EtcKumak, "#,###")
    End Sub

    ''' <summary>
    ''' Resets the bank-transfer inputs to empty, with the date set to now and the check box
    ''' cleared.
    ''' </summary>
    Private Sub TongClear()
        cmbBank.Text = ""
        dtiBankDate.Value = Now
        txtPerson.Text = ""
        txtBankKumak.Text = ""
        chkBank.Checked = False
    End Sub

#End Region

#Region "프로그램 로드"

    Private Sub LoadCareSunapList()
        Dim tFrm As New frmCarePaymentList(_currentUser)
        tFrm.Show()
    End Sub

    Private Sub LoadCareList()
        Dim tFrm As New frmCarePaymentCareList(_currentUser)
        tFrm.Show()
    End Sub

    Private Sub LoadPb()
        Dim tFrm As New frmCareBank()
        tFrm.Show()
    End Sub

    Private Sub LoadCareInformation()
        ' A new information form is created only when FormActing returns False for that form name.
        Dim yN As Boolean = FormActing("frmCareInformation", True)
        If yN = False Then
            Dim tFrm As New frmCareInformation(_currentUser)
            tFrm.Show()
        End If
    End Sub

    Private Sub LoadCareBatchInitail()
        Dim yN As Boolean = FormActing("frmCareBatchInitial", True)
        If yN = False Then
            Dim tFrm As New frmCareBatchInitial(_currentUser)
            tFrm.Show()
        End If
    End Sub

    Private Sub LoadGb()
        Dim tChart As String = Trim(_chartInfo.Chart)
        Dim tSname As String = Trim(_chartInfo.Suname)
        Dim tFrm As New frmCareGb(_currentUser, dtiYmd.Value, tChart, tSname)
        ' Modal, so listLoad runs only after the dialog closes and then shows what it changed.
        tFrm.ShowDialog()
        listLoad()
    End Sub

    Private Sub LoadTongjang()
        Dim tChart As String = Trim(_chartInfo.Chart)
        Dim tSname As String = Trim(_chartInfo.Suname)
        ' Modal, but unlike LoadGb the list is not reloaded afterwards.
        Dim tFrm As New frmCareTongjang(_currentUser, dtiYmd.Value, tChart, tSname)
        tFrm.ShowDialog()
    End Sub

    Private Sub LoadBatch()
        Dim tFrm As New frmCareBatchCalculate(_currentUser)
        tFrm.ShowDialog()
    End Sub


#End Region

#Region "공급사 리스트"

    Private Sub LoadCmbVender()
        Dim Query As String = " SELECT * FROM vender "
        Dim DtTable As DataTable = My_SELECT(myCon, Query, "care")
        Dim PmVal As String
        Dim ii As Integer = 1
        For Each dr As DataRow In DtTable.Rows
            ' Each entry has its code padded to two digits, then " | " and the name: code 7 with
            ' name X becomes "07 | X".
            PmVal = Format(Val(Trim(dr("vender_auto") & "")), "00") + " | " + Trim(dr("vender_nm") & "")
            cmbVender.Items.Add(PmVal)
            ii += 1
        Next
    End Sub

    Private Sub LoadAddVender()
        Dim tFrm As New frmCarePaymentAddVender(_currentUser)
        tFrm.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the vendor list each time the combo gains focus. Part "9" users get a "0000 | 전체"
    ''' entry and every vendor that has not expired and has vender_dc '0'. Other users see only
    ''' their own vendor, mUsrR.Bu. Every user gets "9999 | 미등록".
    ''' </summary>
    Private Sub LoadVenCombo()

        ' The first four characters hold the code of the previous selection. Codes are four
        ' characters wide in this list, for example "9999".
        Dim savVen As String = Strings.Left(Trim(cmbVender.Text), 4)
        Dim savVenName As String = cmbVender.Text
        cmbVender.Items.Clear()

        If mUsrR.Part = "9" Then
            cmbVender.Items.Add("0000 | 전체")
        End If
        cmbVender.Items.Add("9999 | 미등록")

        Dim Query As String = " SELECT vender_auto, vender_nm FROM vender"
        ' The comparison is on yyyyMMdd text.
        Query += " WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If mUsrR.Part <> "9" Then Query += " AND vender_auto = '" & EscapeSqlValue(mUsrR.Bu) & "' "

        Dim DtTable As DataTable = My_SELECT(myCon, Query, "care")
        If DtTable.Rows.Count = 0 Then
            ' With no vendor rows, this selects the first fixed entry: "0000" for part "9",
            ' otherwise "9999".
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each dr As DataRow In DtTable.Rows
            cmbVender.Items.Add(Trim(dr("vender_auto") & "") + " | " + Trim(dr("vender_nm") & ""))
            ' The user's own vendor overrides the saved code, so it becomes the default pick.
            If Trim(dr("vender_auto") & "") = mUsrR.Bu Then savVen = Trim(dr("vender_auto") & "") + " | " + Trim(dr("vender_nm") & "")
        Next

        ' A blank previous text means savVen is empty unless the loop found the user's vendor. In
        ' that case the user's vendor is selected, and the change handler may reload the list.
        If Trim(savVenName) = "" Then
            If savVen <> "" Then
                cmbVender.SelectedItem = savVen
            Else

                cmbVender.SelectedIndex = 0
            End If
        Else
            ' The previous text is put back with FormLoadChk off, so the change handler does not
            ' reload the list here.
            FormLoadChk = False
            cmbVender.Text = savVenName
            FormLoadChk = True
        End If
        DtTable = Nothing

    End Sub

    Private Function SelectVenNM(ByVal Code As String) As String
        ' "9999" is the unregistered entry and has no vendor row, so it is answered without a
        ' query.
        If Code = "9999" Then
            SelectVenNM = "미등록"
            Exit Function
        End If

        Dim SelectVen As String
        Dim Query As String = " SELECT vender_nm FROM vender WHERE vender_auto = '" & EscapeSqlValue(Code) & "' "
        Dim DtTable As DataTable = My_SELECT(myCon, Query, "care")
        ' An unknown code gives an empty name.
        If DtTable.Rows.Count = 0 Then
            SelectVen = ""
        Else
            SelectVen = Trim(DtTable.Rows(0)("vender_nm") & "")
        End If
        DtTable = Nothing
        Return SelectVen
    End Function

    Private Sub cmbVender_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbVender.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        ' VenCode holds the whole combo text, "code | name", not just the code.
        VenCode = sender.text
        ' Nothing loads until a section is chosen.
        If Trim(cmbSection.Text) = "" Then Exit Sub
        listLoad()
    End Sub

    Private Sub chkUnkonwn_CheckedChanged(sender As Object, e As EventArgs) Handles chkUnkonwn.CheckedChanged
        ' Copies the check state into ChkUnKonwnVal, then always reloads without the section guard
        ' used by the other handlers.
        If chkUnkonwn.Checked = True Then
            ChkUnKonwnVal = True
        Else
            ChkUnKonwnVal = False
        End If
        listLoad()
    End Sub
#End Region

#Region "선수금"
    Private Sub LoadAdvence()
        Dim tFrm As New frmCareAdvanceList(_currentUser)
        tFrm.Show()
    End Sub

#End Region

#Region "EXCEL UPLOAD"

    Private Sub LoadExcel()
        Dim tFrm As New frmCareExcelLoad(_currentUser)
        tFrm.Show()
    End Sub
#End Region

#Region "청구서내역"
    Private Sub 청구서내역_Click(sender As Object, e As EventArgs) Handles 청구서내역.Click
        ' scR starts as a default record and is replaced only when the active row's column-0 Tag
        ' is a snbRecord. The bill form opens only for a non-empty chart.
        Dim scR As snbRecord = New snbRecord(True)
        With sprList.ActiveSheet
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbRecord Then
                scR = CType(.Cells(.ActiveRowIndex, 0).Tag, snbRecord)
            End If
            If scR.Chart <> "" Then
                Dim yN As Boolean = FormActing("frmCareBill", True)
                If yN = False Then
                    scR = CType(.Cells(.ActiveRowIndex, 0).Tag, snbRecord)
                    Dim P As frmCareBill = New frmCareBill(scR.Chart, scR.Suname)
                    P.Show()
                End If
            End If
        End With
    End Sub
#End Region

#Region "진료정보 GET"

    ''' <summary>
    ''' Returns the cs_auto of the first caresunap row that matches the date and number, or 0 when
    ''' no row matches.
    ''' </summary>
    Private Function Get_TjAuto(ByVal Ymd As String, ByVal Num As String) As Integer
        Dim Query As String = ""
        Dim tjauto As Integer
        Query = " SELECT cs_auto FROM caresunap "
        Query += " WHERE cs_ymd = '" & EscapeSqlValue(Ymd) & "' "
        Query += " AND cs_num = '" & EscapeSqlValue(Num) & "' "

        Dim DtTable As DataTable = My_SELECT(myCon, Query, "care")
        If DtTable.Rows.Count > 0 Then
            tjauto = DtTable.Rows(0)(0)
        Else
            DtTable = Nothing
            tjauto = 0
        End If
        Return tjauto

    End Function

    ''' <summary>
    ''' Escapes quotes and backslashes with MySqlHelper so a value can sit inside a single-quoted
    ''' SQL literal. Nothing becomes empty text. Callers still supply the quotes around the result.
    ''' </summary>
    Private Shared Function EscapeSqlValue(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

#End Region

#Region " 로그아웃 타이머 "

    Private Sub tmrLog_Tick(sender As Object, e As EventArgs) Handles tmrLog.Tick
        ' Any key reported by GetAsyncKeyState as nonzero counts as activity and restarts the idle
        ' count.
        For Each k As Integer In KeyEnumArr
            If GetAsyncKeyState(k) <> 0 Then _idleStopwatch.Restart()
        Next

        ' A negative limit turns the countdown off and blanks the label.
        If AutoLogout_Min < 0 Then
            If _idleStopwatch.IsRunning Then
                _idleStopwatch.Stop()
                _idleStopwatch.Reset()
            End If
            lbLogOut.Text = ""
            Exit Sub
        End If

        ' While a logout message is set, the countdown is stopped and the message is shown
        ' instead.
        If LogoutTimerMessage <> "" Then
            If _idleStopwatch.IsRunning Then
                _idleStopwatch.Stop()
                _idleStopwatch.Reset()
            End If
            lbLogOut.Text = LogoutTimerMessage
            Exit Sub
        End If

        mousePoint = Cursor.Position
        ' A cursor move since the last tick counts as activity. Otherwise the stopwatch runs from
        ' its last restart, or starts if it was stopped.
        If svPoint <> mousePoint Then
            svPoint = mousePoint
            _idleStopwatch.Restart()
        Else
            If _idleStopwatch.IsRunning = False Then _idleStopwatch.Start()
        End If

        If _idleStopwatch.IsRunning Then
            ' Whole seconds come from integer division. With AutoLogout_Min 10 and 125 s elapsed,
            ' 600-125=475 s remain, shown as 7분 55초.
            Dim elp As Integer = _idleStopwatch.ElapsedMilliseconds \ 1000 '지나간 시간을 가져온다(초)
            Dim minovr As Integer = AutoLogout_Min * 60 - elp '남은 시간(초)
            Dim resMin As Integer = minovr \ 60 '몫 : 분
            Dim resSec As Integer = minovr Mod 60 '60초 미만(나머지): 초

            lbLogOut.Text = "로그아웃까지 남은 시간: " & resMin & "분 " & resSec & "초"

            '입력 없이 설정된 시간이 지나면 로그아웃
            If minovr <= 0 Then
                ' The stopwatch is reset before logging in again, so the next count starts from
                ' zero.
                _idleStopwatch.Reset()

                Me.autoLoginCheck()
                Exit Sub

            End If

        End If

    End Sub

    Private Sub autoLoginCheck()
        ' The timer is stopped first, so ticks cannot fire while the login prompt is open. It
        ' restarts only after a successful login.
        Me.tmrLog.Stop()
        Me.FormsUnload("frmCareMain")
        Me.Text = "케어수납"
        Me.BackColor = Color.DarkGray

        ' A failed or cancelled login ends the whole application.
        If LogInCareChk("케어수납", mUsrR) = False Then
            Application.Exit()
            Exit Sub
        End If
        MenuCaption()
        Me.tmrLog.Start()

    End Sub

    ''' <summary>
    ''' Closes every open form whose Name differs from exceptionForm, ignoring case.
    ''' </summary>
    Private Sub FormsUnload(ByVal exceptionForm As String)

        Dim frms As FormCollection = Application.OpenForms
        Dim formNames As List(Of Form) = New List(Of Form)

        ' Forms are gathered into a list first and closed afterwards. Closing a form removes it
        ' from OpenForms, which would break an enumeration that is still running.
        For Each frm As Form In frms

            ' If OpenForms has form
            If frms.OfType(Of frmCareMain).Any Then

                ' and form name is not equals escaped form name
                If frm.Name.ToUpper <> exceptionForm.ToUpper Then

                    'add it to the list
                    formNames.Add(frm)
                End If

            End If
        Next

        If formNames IsNot Nothing Then
            If formNames.Count > 0 Then
                For i As Integer = 0 To formNames.Count - 1
                    formNames(i).Close()
                Next
            End If
        End If

    End Sub
#End Region

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        ' Same guards as the vendor handler: no reload while loading, or before a section is
        ' chosen.
        If FormLoadChk = False Then Exit Sub
        If Trim(cmbSection.Text) = "" Then Exit Sub
        listLoad()
    End Sub

#Region " 선수금 미수금 리스트 "

    Private Sub txtAdvanceKumak_DoubleClick(sender As Object, e As EventArgs) Handles txtAdvanceKumak.DoubleClick
        ' Opens the advance list for the current chart, covering the range of dates that still
        ' hold a positive deposit balance. Rows must have section '0' and kind '2', and must not
        ' have dc '1'.
        If _chartInfo.Chart <> "" Then
            Dim Query As String
            Dim DtTable As DataTable

            Query = " SELECT snbm_ymd FROM snbatchmoney "
            Query += " WHERE snbm_section = '0' "
            Query += " AND snbm_kind = '2' "
            Query += " AND snbm_chart = '" & EscapeSqlValue(_chartInfo.Chart) & "' "
            Query += " AND snbm_itauto = " & _chartInfo.itAuto
            Query += " AND snbm_depositrest > 0 "
            Query += " AND snbm_dc <> '1' "

            DtTable = My_SELECT(myCon, Query, "care")

            If DtTable.Rows.Count <> 0 Then
                Dim pList As New List(Of String)

                For Each dr As DataRow In DtTable.Rows
                    ' The 8-digit yyyyMMdd value is written as yyyy-MM-dd. Because the strings
                    ' have a fixed width, the text Min and Max below give the earliest and latest
                    ' dates.
                    pList.Add(Format(Val(Trim(dr("snbm_ymd") & "")), "0000-00-00"))
                Next

                DtTable = Nothing
                Dim Min As String = pList.Min
                Dim Max As String = pList.Max

                Dim tFrm As New frmCareAdvanceList(_currentUser)
                tFrm.txtChart.Text = _chartInfo.Chart
                ' The date text is turned into the pickers' Value by implicit conversion.
                tFrm.dtpSymd.Value = Min
                tFrm.dtpEymd.Value = Max
                tFrm.Show()
                ' ListLoad runs after Show, once the chart and date range are already set on the
                ' form.
                tFrm.ListLoad()
            End If
        End If
    End Sub

#End Region

    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter
        ' Rebuilding on each focus entry means the list reflects vendor end dates and user scope
        ' at that moment.
        LoadVenCombo()
    End Sub

    ''' <summary>
    ''' 시트 변경에 따른 리스트 명칭 변경
    ''' </summary>
    Private Sub SheetCHangeLIst(ByVal Sheet As Integer)
        ' Sheet 0 labels the amount columns as unpaid and the date column as the expected payment
        ' date. Sheet 1 relabels them as received amounts and the receipt date. Any other value
        ' leaves the headers as they are.
        With sprBatch.Sheets(0)
            Select Case Sheet
                Case 0
                    .ColumnHeader.Cells(1, .Columns("미납(간병비)").Index).Value = "미납금액"
                    .ColumnHeader.Cells(1, .Columns("미납(기저귀)").Index).Value = "미납금액"
                    .ColumnHeader.Cells(1, .Columns("미납(기타)").Index).Value = "미납금액"
                    .ColumnHeader.Cells(0, .Columns("수납예정일자").Index).Value = "수납예정일자"
                Case 1
                    .ColumnHeader.Cells(1, .Columns("미납(간병비)").Index).Value = "수납금액"
                    .ColumnHeader.Cells(1, .Columns("미납(기저귀)").Index).Value = "수납금액"
                    .ColumnHeader.Cells(1, .Columns("미납(기타)").Index).Value = "수납금액"
                    .ColumnHeader.Cells(0, .Columns("수납예정일자").Index).Value = "수납일자"
            End Select
        End With
    End Sub

End Class
