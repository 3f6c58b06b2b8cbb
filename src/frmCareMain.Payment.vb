Option Explicit On

Imports cspModCommon
Imports cspControls
Imports FarPoint.Win.Spread
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.Controls
Imports galriVan.modCareList
Imports galriVan.modCareMain

Partial Public Class frmCareMain
    Inherits OfficeForm


    ''' <summary>
    ''' Opens the advance-payment dialog for the selected admission. A missing chart shows a
    ''' message, but an itAuto of 0 returns silently.
    ''' </summary>
    Private Sub LoadSunnap()
        ''계약시 선납
        Dim Sn As New snRecord
        Sn.Chart = Trim(_chartInfo.Chart)
        If Sn.Chart = "" Then
            Msg("환자를 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Sn.JAuto = _chartInfo.itAuto
        If Sn.JAuto = 0 Then Exit Sub
        Sn.Snymd = Format(dtiSnYmd.Value, "yyyyMMdd")
        Sn.Suname = _chartInfo.Suname
        ' ShowDialog blocks until the dialog closes, so the balance read on the last line already
        ' includes anything the dialog saved.
        Dim frmS As New frmCareSeonnap(_currentUser)
        frmS.FirstSetting(Sn, mUsrR.ID, tVal(txtAdvanceKumak.Text))
        frmS.ShowDialog()
        ' The advance field is reloaded from depositRestSeek with kind "2" for this chart and
        ' admission. It does not keep the value that was passed in.
        txtAdvanceKumak.Text = Format(depositRestSeek("2", Sn.Chart, Sn.JAuto, "", False), "#,##0")
    End Sub

    ''' <summary>
    ''' Both management screens are opened modally, and nothing is read back from them after they
    ''' close.
    ''' </summary>
    Private Sub LoadVender()
        Dim frmA As New frmCareAddVender
        frmA.ShowDialog()

    End Sub

    Private Sub LoadManagement()
        Dim frmA As New frmCareUser
        frmA.ShowDialog()

    End Sub


    ''' <summary>
    ''' The user IDs "ADMIN" and "ADMINISTRATOR" skip the member lookup. They keep every button
    ''' visible and leave Rights as it was.
    ''' </summary>
    Private Sub LevelChk()
        If Not mUsrR.ID = UCase("admin") _
           And Not mUsrR.ID = UCase("administrator") Then
            Dim SqlStr As String = " SELECT * FROM member" &
                                    " WHERE user_id = '" & mUsrR.ID & "' "
            ' The member row must exist, because Rows(0) throws on an empty result.
            Dim dt As DataTable = My_SELECT(myCon, SqlStr, "care")
            ' Part "0" hides only the manager button. Part "8" hides the management and vendor
            ' buttons. Any other part hides nothing.
            If Trim(dt.Rows(0)("user_part")) = "0" Then
                btnManager.Visible = False
            End If
            If Trim(dt.Rows(0)("user_part")) = "8" Then
                btnManagement.Visible = False
                btnVender.Visible = False
            End If
            ' Rights takes its three extra flags and its level from the same member row.
            With Rights
                .Etc1 = Trim(dt.Rows(0)("user_etc1"))
                .Etc2 = Trim(dt.Rows(0)("user_etc2"))
                .Etc3 = Trim(dt.Rows(0)("user_etc3"))
                .Level = Trim(dt.Rows(0)("user_part"))
            End With

        End If
    End Sub

    ''' <summary>
    ''' Works on the active row of the batch grid. With no active row it does nothing.
    ''' </summary>
    Private Sub CareKumak()
        Dim ss As SheetView = sprBatch.Sheets(0)
        Dim R As Integer = ss.ActiveRowIndex
        If R < 0 Then Exit Sub

        ' These unpaid amounts are the values snBatchReadFromItCare put in the grid. The entry
        ' dialog starts from them.
        Dim NaCareRest As Decimal = tVal(ss.Cells(R, ss.Columns("미납(간병비)").Index).Value)
        Dim NaDaiperRest As Decimal = tVal(ss.Cells(R, ss.Columns("미납(기저귀)").Index).Value)
        Dim NaEtcRest As Decimal = tVal(ss.Cells(R, ss.Columns("미납(기타)").Index).Value)

        ' The pre-discount amounts come from the third entry box of each group, not from the
        ' dialog.
        Dim Dccare As Decimal = tVal(txtCareKumak3.Text)

        Dim DcDaiper As Decimal = tVal(txtDaiperKumak3.Text)

        Dim DcEtc As Decimal = tVal(txtEtcKumak3.Text)
        Dim frmA As New frmCareSunapAdd(NaCareRest, NaDaiperRest, NaEtcRest)
        frmA.ShowDialog()
        ' A cancelled dialog leaves the row unchanged and unchecked.
        If frmA.Ok = False Then Exit Sub

        Dim snbl As snblRecord = frmA.snblR
        ' Column 0 is the row's selection checkbox. Checking it here makes paymentChartCareAdd
        ' include the row.
        ss.Cells(R, 0).Value = True
        ' "#,###" shows a zero amount as an empty cell. The pre-discount and difference columns
        ' use "#,##0", so they show 0.
        ss.Cells(R, ss.Columns("현금(간병비)").Index).Value = Format(snbl.careKumak, "#,###")
        ss.Cells(R, ss.Columns("카드(간병비)").Index).Value = Format(snbl.careCardKumak, "#,###")
        ss.Cells(R, ss.Columns("할인(간병비)").Index).Value = Format(snbl.careDcKumak, "#,###")
        ss.Cells(R, ss.Columns("선할인(간병비)").Index).Value = Format(Dccare, "#,##0")

        ' The difference column now holds the balance left after this entry, as the dialog worked
        ' it out, in place of the full unpaid amount.
        ss.Cells(R, ss.Columns("수납차액(간병비)").Index).Value = Format(snbl.careRest, "#,##0")
        ss.Cells(R, ss.Columns("현금(기저귀)").Index).Value = Format(snbl.daiperKumak, "#,###")
        ss.Cells(R, ss.Columns("카드(기저귀)").Index).Value = Format(snbl.daiperCardKumak, "#,###")
        ss.Cells(R, ss.Columns("할인(기저귀)").Index).Value = Format(snbl.daiperDcKumak, "#,###")
        ss.Cells(R, ss.Columns("선할인(기저귀)").Index).Value = Format(DcDaiper, "#,##0")

        ss.Cells(R, ss.Columns("수납차액(기저귀)").Index).Value = Format(snbl.daiperRest, "#,##0")
        ss.Cells(R, ss.Columns("현금(기타)").Index).Value = Format(snbl.etcKumak, "#,###")
        ss.Cells(R, ss.Columns("카드(기타)").Index).Value = Format(snbl.etcCardKumak, "#,###")
        ss.Cells(R, ss.Columns("할인(기타)").Index).Value = Format(snbl.etcDcKumak, "#,###")
        ss.Cells(R, ss.Columns("선할인(기타)").Index).Value = Format(DcEtc, "#,##0")

        ss.Cells(R, ss.Columns("수납차액(기타)").Index).Value = Format(snbl.etcRest, "#,##0")
        ss = Nothing


    End Sub


    ''' <summary>
    ''' Payment is allowed only on the first list sheet, which holds open batches. On any other
    ''' sheet the patient is cleared and nothing is saved.
    ''' </summary>
    Private Sub AddSunap(Name As String)
        ''실제수납프로세스
        ''화면세팅
        If sprList.ActiveSheetIndex <> 0 Then
            Msg("완료 탭에서는 수납을 하실 수 없습니다.", MessageBoxButtons.OK, 1, "")
            chartClear()
            Exit Sub
        End If

        ' The receipt is printed only when the caller passes the print button's name.
        Dim Print As Boolean = IIf(Name = btnSunapPrt.Name, True, False)

        ' The screen is cleared and the list reloaded only after a successful save, so the list
        ' shows the new balances.
        If paymentChartCareAdd(Print) Then
            chartClear()
            listLoad()
        End If
    End Sub

    ''' <summary>
    ''' Saves one payment for the checked batch rows. It writes a caresunap header, an optional
    ''' bank-deposit row, and one snbatchlist entry plus balance updates for each batch. A False
    ''' return means nothing was written, because every validation exit comes before the first
    ''' write.
    ''' </summary>
    Private Function paymentChartCareAdd(Print As Boolean) As Boolean
        ' The print record is reset on every call, so no lines from an earlier payment remain.
        _printRecord = New PrintRecord
        ''재수납프로세스
        Dim RCnt As Integer

        If Trim(_chartInfo.Chart) = "" Then
            Call Msg("선택된 환자가 없습니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        Dim R As Integer
        Dim i As Integer

        ' Slot 0 is never filled. Accepted rows go in slots 1 to R, and the later loops run from 1
        ' to UBound.
        Dim snbl() As snblRecord = New snblRecord(0) {}
        Dim Snymd As String = Format(dtiSnYmd.Value, "yyyyMMdd")
        ''선납사용금액
        Dim AvAilable As Double = depositRestSeek("2", _chartInfo.Chart, 0, "", False)
        Dim DcUSe As Boolean = chkAdvanceMinusCare.Checked
        Dim Sn As snRecord = New snRecord
        Dim UserVender As String ''유저거래처
        Dim MainTxt As String
        Dim Vender As String = "" ''환자선택된
        Dim SnAutoStr() As String = New String(0) {}
        ''통장수납 검사
        If chkBank.Checked Then
            Sn.Tongyn = "Y"
            ' The account number is the part of the bank combo text before the first "|".
            Sn.TongJangNum = Trim(Split(cmbBank.Text, "|")(0))
            If Trim(Sn.TongJangNum) = "" Then
                Msg("통장수납을 사용하려면 통장을 선택해야 합니다.", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            If bankSeek(Sn.TongJangNum, Sn.TongBank, Sn.TongAccount, Sn.TongAcctName) = False Then
                Msg("등록되지 않은 통장입니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            Sn.TongInymd = Format(dtiBankDate.Value, "yyyyMMdd")
            Sn.TongInname = Trim(txtPerson.Text)
            If Sn.TongInname = "" Then
                Msg("입금자명을 입력해주세요", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            Sn.TongKumak = 0
            ' A non-numeric amount stays 0 and is rejected just below, the same as an empty or
            ' zero entry.
            If IsNumeric(txtBankKumak.Text) Then
                Sn.TongKumak = tVal(txtBankKumak.Text)
            End If
            If Sn.TongKumak = 0 Then
                Msg("통장수납 입금금액을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If
        R = 0
        Dim k As Integer = 0

        ''그리드 클릭된것 세팅

        RCnt = 0
        Dim prtCnt As Integer = 0
        ' The three print arrays are reset to a single slot. Each printed line grows them again
        ' before it is filled.
        ReDim _printRecordCare.Kind(prtCnt)
        ReDim _printRecordCare.Gigan(prtCnt)
        ReDim _printRecordCare.Kumak(prtCnt)
        With sprBatch.Sheets(0)
            ' Holds the vendor code from each accepted row's vendor-cell Tag. Only slot 0 is read
            ' later.
            ReDim SnAutoStr(.RowCount - 1)
            ' Rows are scanned from the bottom up, so slot 0 of snbl and SnAutoStr comes from the
            ' lowest checked row.
            For i = .RowCount - 1 To 0 Step -1
                Dim Snb As snbRecord
                If Not .Cells(i, 0).Value = False Then
                    Snb = New snbRecord
                    If TypeOf .Cells(i, 0).Tag Is snbRecord Then Snb = CType(.Cells(i, 0).Tag, snbRecord)
                    ' A checked row with no batch number stops the whole payment without a
                    ' message.
                    If Snb.Auto = 0 Then Return False
                    ' The batch is reloaded by its number, so the amounts checked come from the
                    ' database and not from the row Tag. A row that fails to reload is skipped.
                    If snbReadFromAuto(Snb, Snb.Auto) Then
                        ' The first accepted row sets the vendor. Any later row with a different
                        ' non-empty vendor cancels the payment.
                        If Vender = "" Then Vender = Snb.Vender
                        If Not Trim(Vender) = "" And Not Trim(Vender) = Trim(Snb.Vender) Then
                            Msg("수납하실 환자의 거래처의 정보가 2개 이상 선택되었습니다. 하나의 거래처만 선택해 주세요.", MessageBoxButtons.OK, 1, "")
                            Return False
                        End If
                        R += 1
                        ' The array grows before the row is converted. If spreadToSnblCare rejects
                        ' the row, the array shrinks back and the row is skipped.
                        ReDim Preserve snbl(R)
                        If Not spreadToSnblCare(i, snbl(R), Snb, Snymd, AvAilable, DcUSe) Then
                            R -= 1
                            ReDim Preserve snbl(R)
                            Continue For
                        End If
                        RCnt += 1
                        ' Each group adds a receipt line only when its cash plus card is above
                        ' zero. For example, a row with 10,000 cash care and 5,000 card diaper
                        ' produces two lines, "간병비" and "위생소모품", and prtCnt becomes 2.
                        If snbl(R).careCashKumak + snbl(R).careCardKumak > 0 Then
                            ReDim Preserve _printRecordCare.Kind(prtCnt)
                            ReDim Preserve _printRecordCare.Gigan(prtCnt)
                            ReDim Preserve _printRecordCare.Kumak(prtCnt)
                            _printRecordCare.Kind(prtCnt) = "간병비"
                            _printRecordCare.Gigan(prtCnt) = Format(Val(Snb.Fymd), "0000-00-00") & " ~ " & Format(Val(Snb.Lymd), "0000-00-00")
                            _printRecordCare.Kumak(prtCnt) = snbl(R).careCashKumak + snbl(R).careCardKumak
                            If RCnt <= sprBatch.Sheets(0).RowCount Then
                                prtCnt += 1
                            End If
                        End If
                        If snbl(R).daiperCashKumak + snbl(R).daiperCardKumak > 0 Then
                            ReDim Preserve _printRecordCare.Kind(prtCnt)
                            ReDim Preserve _printRecordCare.Gigan(prtCnt)
                            ReDim Preserve _printRecordCare.Kumak(prtCnt)
                            _printRecordCare.Kind(prtCnt) = "위생소모품"
                            _printRecordCare.Gigan(prtCnt) = Format(Val(Snb.Fymd), "0000-00-00") & " ~ " & Format(Val(Snb.Lymd), "0000-00-00")
                            _printRecordCare.Kumak(prtCnt) = snbl(R).daiperCashKumak + snbl(R).daiperCardKumak
                            If RCnt <= sprBatch.Sheets(0).RowCount Then
                                prtCnt += 1
                            End If
                        End If
                        If snbl(R).etcCashKumak + snbl(R).etcCardKumak > 0 Then
                            ReDim Preserve _printRecordCare.Kind(prtCnt)
                            ReDim Preserve _printRecordCare.Gigan(prtCnt)
                            ReDim Preserve _printRecordCare.Kumak(prtCnt)
                            _printRecordCare.Kind(prtCnt) = "기타"
                            _printRecordCare.Gigan(prtCnt) = Format(Val(Snb.Fymd), "0000-00-00") & " ~ " & Format(Val(Snb.Lymd), "0000-00-00")
                            _printRecordCare.Kumak(prtCnt) = snbl(R).etcCashKumak + snbl(R).etcCardKumak
                            If RCnt <= sprBatch.Sheets(0).RowCount Then
                                prtCnt += 1
                            End If
                        End If
                        SnAutoStr(k) = .Cells(i, .Columns("거래처").Index).Tag
                        k += 1

                    End If
                End If

            Next
        End With
        ' R counts the accepted rows. If no checked row produced a payment entry, nothing is
        ' saved.
        If R <= 0 Then
            Msg("수납할 금액이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim CardTotKumak, CashTotKumak, DcTotKumak As Decimal
        CardTotKumak = 0 : CashTotKumak = 0 : DcTotKumak = 0

        ' The totals add all three groups over every accepted row. For example, care cash 10,000
        ' and etc cash 2,000 give a cash total of 12,000.
        For i = 1 To UBound(snbl)
            With snbl(i)
                CashTotKumak += .careCashKumak + .daiperCashKumak + .etcCashKumak
                CardTotKumak += .careCardKumak + .daiperCardKumak + .etcCardKumak
                DcTotKumak += .careDcKumak + .daiperDcKumak + .etcDcKumak
            End With
        Next

        Dim GbNum As String = Get_GbNum(Snymd)

        MainTxt = Trim(txtBigo.Text)
        ' For a bank payment, the memo is passed through Text_Return and its lines are joined with
        ' CRLF.
        If Sn.Tongyn = "Y" Then
            txtBigo.Text = MainTxt
            MainTxt = Join(Text_Return(txtBigo), vbCrLf)
        End If

        ' A user whose vendor code is "0000" records the patient's vendor. Any other user records
        ' their own vendor code.
        If mUsrR.Bu = "0000" Then
            UserVender = Vender
        Else
            UserVender = mUsrR.Bu
        End If
        Dim SqlStr As String
        SqlStr = " REPLACE INTO caresunap("
        SqlStr = SqlStr & " cs_ymd, cs_num, cs_time, cs_chart, cs_yuhyung, cs_jongbl, "
        ' The cash total goes into cs_intongjang when the bank box is checked, and into cs_inkumak
        ' otherwise.
        SqlStr = SqlStr & " cs_suname, cs_sex, cs_bscode, " & IIf(chkBank.Checked, "cs_intongjang", "cs_inkumak") & ", cs_inkumakcard, cs_inuser, cs_hbkumak, cs_hbuser, cs_memo, cs_vender, cs_saup, cs_inkumakdc, cs_uservender "
        SqlStr = SqlStr & " ) VALUES ( "
        SqlStr = SqlStr & " '" & Snymd & "', '" & GbNum & "', '" & Format(DateTime.Now, "HHmm") & "', '" & modCommon.SqlStr(_chartInfo.Chart, 0) & "', '" & modCommon.SqlStr(_chartInfo.Yuhyung, 0) & "', '" & modCommon.SqlStr(_chartInfo.Jongbl, 0) & "', "
        SqlStr = SqlStr & " '" & modCommon.SqlStr(_chartInfo.Suname, 0) & "', '" & modCommon.SqlStr(_chartInfo.Sex, 0) & "', '" & modCommon.SqlStr(_chartInfo.bsCode, 0) & "', " & CashTotKumak & ", " & CardTotKumak & ", '" & modCommon.SqlStr(mUsrR.ID, 0) & "', 0, '', '" & modCommon.SqlStr(MainTxt, 0) & "','" & modCommon.SqlStr(SnAutoStr(0), 0) & "', "
        SqlStr = SqlStr & " '" & modCommon.SqlStr(_chartInfo.Saup, 0) & "', " & DcTotKumak & ", '" & modCommon.SqlStr(UserVender, 0) & "' )"
        My_EXECUTE(myCon, SqlStr, "care")

        ' The header's GbAuto is looked up after the insert by date and number. Both logs and
        ' every snbatchlist entry depend on it.
        Dim GbAuto As Integer = Get_GbAuto(Snymd, GbNum)
        CareSunapLog(GbAuto, "A")

        ''통장거래내역
        If Sn.Tongyn = "Y" Then
            SqlStr = " REPLACE INTO tongjangcare("
            SqlStr = SqlStr & " tj_gubun, tj_gbauto, tj_ymd, tj_chart, tj_suname, tj_snymd, tj_indate, "
            SqlStr = SqlStr & " tj_inkumak, tj_inname, tj_account, tj_bank, tj_accname, tj_num, tj_vender "
            SqlStr = SqlStr & " ) VALUES ( "
            ' The bank row records the cash total, not the amount typed in the bank field. Its
            ' tj_num is the payment date followed by GbNum.
            SqlStr = SqlStr & " '1', " & GbAuto & ", '" & Sn.TongInymd & "', '" & modCommon.SqlStr(_chartInfo.Chart, 0) & "', '" & modCommon.SqlStr(_chartInfo.Suname, 0) & "', " & "'" & Snymd & "', '" & Format(DateTime.Now, "yyyyMMddHHmmss") & "', "
            SqlStr = SqlStr & " " & CashTotKumak & ", '" & modCommon.SqlStr(Sn.TongInname, 0) & "', '" & modCommon.SqlStr(Sn.TongAccount, 0) & "', '" & modCommon.SqlStr(Sn.TongBank, 0) & "', '" & modCommon.SqlStr(Sn.TongAcctName, 0) & "', '" & Snymd & GbNum & "', "
            SqlStr = SqlStr & " '" & modCommon.SqlStr(SnAutoStr(0), 0) & "' ) "
            My_EXECUTE(myCon, SqlStr, "care")
            TongJangCareLog(GbAuto, "A")
        End If

        ' Each accepted batch gets a section "1" history entry, and its current balances are
        ' overwritten with the new rest amounts.
        For i = 1 To UBound(snbl)
            With snbl(i)
                SqlStr = " REPLACE INTO snbatchlist "
                SqlStr = SqlStr & " ( snbl_csauto, snbl_snbauto, snbl_section, snbl_seq, snbl_snymd, snbl_carecheck, snbl_carekumak, snbl_daiperkumak, snbl_etckumak, snbl_caretotal, snbl_carerest, snbl_daiperrest, "
                SqlStr = SqlStr & " snbl_etcrest, snbl_depositkumak, snbl_depositrest, snbl_carecashkumak, snbl_carecardkumak, snbl_caredckumak, snbl_daipercashkumak, snbl_daipercardkumak, "
                SqlStr = SqlStr & " snbl_daiperdckumak, snbl_etccashkumak, snbl_etccardkumak, snbl_etcdckumak, snbl_sdckumak, snbl_caresdckumak, snbl_daipersdckumak, snbl_etcsdckumak, snbl_dc, "
                SqlStr = SqlStr & " snbl_inuser, snbl_dcuser, snbl_indate, snbl_dcdate, snbl_etc1, snbl_etc2, snbl_etc3, snbl_etc4, snbl_etc5, snbl_tongyn ) "
                SqlStr = SqlStr & " VALUES ( "
                SqlStr = SqlStr & " " & GbAuto & ", " & .snbAuto & ", '1', " & .Seq & ", '" & .Snymd & "', '" & .careCheck & "', " & .careKumak & ", " & .daiperKumak & ", " & .etcKumak & ", "
                SqlStr = SqlStr & " " & .careTotal & ", " & .careRest & ", " & .daiperRest & ", " & .etcRest & ", " & .depositKumak & ", " & .depositRest & ", " & .careCashKumak & ", "
                SqlStr = SqlStr & " " & .careCardKumak & ", " & .careDcKumak & ", " & .daiperCashKumak & ", " & .daiperCardKumak & ", " & .daiperDcKumak & ", " & .etcCashKumak & ", "
                SqlStr = SqlStr & " " & .etcCardKumak & ", " & .etcDcKumak & ", " & .sdcKumak & ", " & .careSDcKumak & ", " & .daiperSDcKumak & ", " & .etcSDcKumak & ", '0', '" & mUsrR.ID & "', "
                SqlStr = SqlStr & " '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '', '', '', '" & Sn.Tongyn & "' ) "
                My_EXECUTE(myCon, SqlStr, "care")

                SqlStr = " UPDATE snbatch SET "
                SqlStr = SqlStr & " snb_carecheck = '" & .careCheck & "', "
                SqlStr = SqlStr & " snb_carerest = " & .careRest & ", "
                SqlStr = SqlStr & " snb_daiperrest = " & .daiperRest & ", "
                SqlStr = SqlStr & " snb_etcrest = " & .etcRest & " "
                SqlStr = SqlStr & " WHERE snb_auto = " & .snbAuto & " "
                My_EXECUTE(myCon, SqlStr, "care")

                ' The yyyyMMdd text comparison moves the last payment date forward only, so an
                ' earlier payment date leaves it unchanged.
                SqlStr = " UPDATE snbatch SET "
                SqlStr = SqlStr & " snb_carelast = '" & .Snymd & "' "
                SqlStr = SqlStr & " WHERE snb_auto = " & .snbAuto & " "
                SqlStr = SqlStr & " AND snb_carelast < '" & .Snymd & "' "
                My_EXECUTE(myCon, SqlStr, "care")

                '로그기록
                SqlStr = " SELECT * FROM snbatch WHERE snb_auto = '" & .snbAuto & "' "
                ' The batch is read back after the updates, so the log stores the saved state.
                ' Rows(0) needs the batch row to still exist.
                SnbatchLog(snbReadFromRs(My_SELECT(myCon, SqlStr, "care").Rows(0)), "U")

                ' When part of the advance was used, the new history entry is found by batch,
                ' section and sequence, and the deposit withdrawal is tied to it.
                If .depositKumak > 0 Then
                    .Auto = snblAutoSeek(.snbAuto, .Section, .Seq)
                    snbmOutAdd(.Snymd, .depositKumak, .Auto, "2", False, False)
                End If

            End With
        Next
        If Print Then
            YoungSuCnt = 0

            _printRecordCare.Ymd = Replace(dtiSnYmd.Text, "-", "")
            LoadVenderInformation(_printRecordCare, "", Vender)
            Dim ms As My.MySettings = New My.MySettings
            ' The single-total receipt is used when the YoungSuSet setting is "1" or the vendor is
            ' "9999". Otherwise the itemized receipt prints the kind, period and amount lines
            ' built above.
            If ms.YoungSuSet = "1" Or SnAutoStr(0) = "9999" Then
                Call YongsuPrintCare(GbNum, _chartInfo.Chart, _chartInfo.Suname, _chartInfo.Yuhyung, _chartInfo.Jongbl, _chartInfo.Sex, _chartInfo.bsCode,
                                                      CashTotKumak + CardTotKumak,
                                                      MainTxt, "", False, "")
            Else
                Call YongsuPrintCare2(_chartInfo.Chart, _chartInfo.Suname, _printRecordCare.Kind, _printRecordCare.Gigan, _printRecordCare.Kumak, _printRecordCare.Ymd,
                                                      _printRecordCare.VenName, _printRecordCare.SaupCode, _printRecordCare.Ceo, _printRecordCare.Tel, _printRecordCare.Address, False, "", Vender)

            End If
        End If

        ' Returning True makes AddSunap clear the patient and reload the list.
        Return True

    End Function


End Class
