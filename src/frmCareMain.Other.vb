' Handles three jobs on the care billing form: keeping user document templates in a 서식 folder
' beside the exe, filling the sprBatch grid with a chart's billing batches, and small actions such
' as printer setup, refunding the advance payment and changing a batch's vendor. A batch row is
' assembled from an snbatch record plus several per-row lookups: summed payment amounts from
' snbatchlist, the latest scheduled payment date, the room history from bsh and the vendor name.
' The row's snbRecord and room table are kept in cell Tags, so the context menu and the room
' tooltip can use them later without querying again. ClsCareLogin.LogShow fills module-level
' values such as myCon and WSREC and then shows the login form.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModComSpread
Imports cspVarSetup

Partial Public Class frmCareMain
    Inherits OfficeForm

#Region "기타"

#End Region

#Region "서식"
    ''' <summary>
    ''' The document forms live in the 서식 folder beside the exe; it is made when missing.
    ''' </summary>
    Private Function FormFolder() As String
        Dim Dir As String = IO.Path.Combine(Application.StartupPath, "서식")
        ' Creating the folder on demand means callers can copy into it or list it without checking
        ' that it exists.
        If IO.Directory.Exists(Dir) = False Then IO.Directory.CreateDirectory(Dir)
        Return Dir
    End Function

    ''' <summary>
    ''' 서식등록: copies a document the user picks into the 서식 folder.
    ''' </summary>
    Private Sub SaveFormList()
        Dim Dest As String
        Using Dialog As New OpenFileDialog
            Dialog.Title = "서식등록"
            Dialog.Filter = "모든 파일 (*.*)|*.*"
            If Dialog.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            ' Only the file name is kept, so a pick from any folder lands flat in 서식, and two
            ' files with the same name collide here.
            Dest = IO.Path.Combine(FormFolder(), IO.Path.GetFileName(Dialog.FileName))
            If IO.File.Exists(Dest) Then
                ' Answering No leaves the existing template untouched. Yes falls through to a copy
                ' that overwrites it.
                If Msg("같은 이름의 서식이 있습니다. 바꾸시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
            End If
            Try
                ' Copy errors, such as a locked target or missing rights, are reported and end the
                ' method before the success popup.
                IO.File.Copy(Dialog.FileName, Dest, True)
            Catch ex As Exception
                Msg("서식을 등록하지 못했습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
                Exit Sub
            End Try
        End Using
        Popup("서식이 등록되었습니다", Me, 2000)
    End Sub

    ''' <summary>
    ''' 서식리스트: lists the documents of the 서식 folder in a small dialog and opens the one
    ''' chosen (double-click or 열기) with its associated program.
    ''' </summary>
    Private Sub LoadForm()
        Dim Dir As String = FormFolder()
        ' Lists only files directly in the folder, not in subfolders. The entries are full paths.
        Dim Files() As String = IO.Directory.GetFiles(Dir)
        If Files.Length = 0 Then
            Msg("등록된 서식이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Every entry shares the same folder, so sorting the full paths orders the list by file
        ' name.
        Array.Sort(Files)

        Dim f As New OfficeForm With {.Text = "서식리스트", .ClientSize = New System.Drawing.Size(360, 400), .MinimizeBox = False,
                                      .MaximizeBox = False, .StartPosition = FormStartPosition.CenterParent}
        Dim lst As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Dim btnOpen As New ButtonX With {.Text = "열기", .Dock = DockStyle.Bottom, .Height = 40}
        For Each F1 As String In Files
            ' Only names are shown. The full path is rebuilt from Dir and the selected name when
            ' opening.
            lst.Items.Add(IO.Path.GetFileName(F1))
        Next
        ' Files is not empty here, so index 0 exists. Preselecting it lets 열기 work without a
        ' click.
        lst.SelectedIndex = 0
        ' Setting DialogResult on a modal form closes it. Double-click and 열기 therefore both end
        ' the dialog with OK.
        AddHandler lst.DoubleClick, Sub() f.DialogResult = DialogResult.OK
        AddHandler btnOpen.Click, Sub() f.DialogResult = DialogResult.OK
        ' The list is added before the bottom-docked button, so the button is docked first and the
        ' list fills the remaining space.
        f.Controls.Add(lst)
        f.Controls.Add(btnOpen)

        ' Closing the window any other way gives a result other than OK, and nothing is opened.
        If f.ShowDialog(Me) = DialogResult.OK AndAlso lst.SelectedIndex >= 0 Then
            Try
                ' UseShellExecute makes the system open the document with its associated program.
                ' A missing association or a deleted file lands in the Catch.
                Process.Start(New ProcessStartInfo(IO.Path.Combine(Dir, lst.SelectedItem.ToString)) With {.UseShellExecute = True})
            Catch ex As Exception
                Msg("서식을 열 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
            End Try
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' along with its controls.
        f.Dispose()
    End Sub
#End Region

#Region "DATABASE 처리"
    '''<summary>
    ''' 청구서배치 DB자료를 스프레드에 출력
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub snBatchReadFromItCareEnd(itAuto As Double, Chart As String)
        Dim Q As String, dT As DataTable
        Dim R As Integer
        Dim snbR As snbRecord
        Dim Bsh As String, bT As DataTable = Nothing
        Dim Sel As String = Strings.Left(Trim(cmbSection.Text), 1)

        Q = " SELECT * FROM snbatch "
        ' A Nothing chart becomes an empty string before escaping, so the query is always well
        ' formed.
        Q = Q & " WHERE snb_chart = '" & MySqlHelper.EscapeString(If(Chart, "")) & "' "
        Q = Q & " AND snb_carecheck = '2' "
        ' An empty VenCode or "0000" applies no vendor filter. With ChkUnKonwnVal set, rows with
        ' vendor '9999' are also listed.
        If VenCode <> "" And VenCode <> "0000" Then
            If ChkUnKonwnVal Then
                Q = Q & " AND snb_vender in ( '" & MySqlHelper.EscapeString(VenCode) & "', '9999' ) "
            Else
                Q = Q & " AND snb_vender = '" & MySqlHelper.EscapeString(VenCode) & "' "
            End If
        End If
        Q = Q & " AND snb_dc <> '1' "
        Q = Q & " ORDER BY snb_ymd DESC, snb_fymd DESC "
        dT = My_SELECT(myCon, Q, "care")
        With sprBatch.Sheets(0)
            ' The sheet is cleared before the empty check, so a chart with no batches leaves the
            ' grid empty rather than stale.
            .RowCount = 0
            If dT.Rows.Count = 0 Then
                dT = Nothing
                Exit Sub
            Else
                .RowCount = dT.Rows.Count
            End If
            R = 0
            For Each tR As DataRow In dT.Rows
                snbR = snbReadFromRs(tR)
                ' The whole record rides in column 0's Tag. 거래처변환_Click reads it back for the
                ' active row.
                .Cells(R, 0).Tag = snbR

                .Cells(R, .Columns("미납(간병비)").Index).Value = Format(snbR.careKumak, "#,##0")
                ' Each row runs nine CalKumak queries (cash, card and dc for three kinds), plus
                ' SelectSnbL, SelBsh and the vendor lookup, so load time grows with the row count.
                .Cells(R, .Columns("현금(간병비)").Index).Value = Format(CalKumak(snbR.Auto, "cash", "care"), "#,##0")
                .Cells(R, .Columns("카드(간병비)").Index).Value = Format(CalKumak(snbR.Auto, "card", "care"), "#,##0")
                .Cells(R, .Columns("할인(간병비)").Index).Value = Format(CalKumak(snbR.Auto, "dc", "care"), "#,##0")
                .Cells(R, .Columns("선할인(간병비)").Index).Value = Format(snbR.dcCareKumak, "#,##0")
                .Cells(R, .Columns("수납차액(간병비)").Index).Value = Format(snbR.careRest, "#,##0")
                .Cells(R, .Columns("미납(기저귀)").Index).Value = Format(snbR.daiperKumak, "#,##0")
                .Cells(R, .Columns("현금(기저귀)").Index).Value = Format(CalKumak(snbR.Auto, "cash", "daiper"), "#,##0")
                .Cells(R, .Columns("카드(기저귀)").Index).Value = Format(CalKumak(snbR.Auto, "card", "daiper"), "#,##0")
                .Cells(R, .Columns("할인(기저귀)").Index).Value = Format(CalKumak(snbR.Auto, "dc", "daiper"), "#,##0")
                .Cells(R, .Columns("선할인(기저귀)").Index).Value = Format(snbR.dcDaiperKumak, "#,##0")
                .Cells(R, .Columns("수납차액(기저귀)").Index).Value = Format(snbR.daiperRest, "#,##0")
                .Cells(R, .Columns("미납(기타)").Index).Value = Format(snbR.etcKumak, "#,##0")
                .Cells(R, .Columns("현금(기타)").Index).Value = Format(CalKumak(snbR.Auto, "cash", "etc"), "#,##0")
                .Cells(R, .Columns("카드(기타)").Index).Value = Format(CalKumak(snbR.Auto, "card", "etc"), "#,##0")
                .Cells(R, .Columns("할인(기타)").Index).Value = Format(CalKumak(snbR.Auto, "dc", "etc"), "#,##0")
                .Cells(R, .Columns("선할인(기타)").Index).Value = Format(snbR.dcEtcKumak, "#,##0")
                .Cells(R, .Columns("수납차액(기타)").Index).Value = Format(snbR.etcRest, "#,##0")
                ' Dates are stored as yyyyMMdd text. For example, Val("20191105") gives 20191105,
                ' which formats to "2019-11-05". An empty date gives "0000-00-00".
                .Cells(R, .Columns("시작일자").Index).Value = Format(Val(snbR.Fymd), "0000-00-00")
                .Cells(R, .Columns("종료일자").Index).Value = Format(Val(snbR.Lymd), "0000-00-00")
                .Cells(R, .Columns("수납종류").Index).Value = snbR.Kind & " " & baseKindNameSeek(snbR.Kind)
                .Cells(R, .Columns("수납예정일자").Index).Value = Format(Val(SelectSnbL(snbR.Auto)), "0000-00-00")
                .Cells(R, .Columns("사업").Index).Value = snbR.Saup
                .Cells(R, .Columns("외/입").Index).Value = snbR.Weibgu
                .Cells(R, .Columns("유형").Index).Value = snbR.Yuhyung
                .Cells(R, .Columns("진찰").Index).Value = snbR.Jinchal
                .Cells(R, .Columns("snbAuto").Index).Value = snbR.Auto
                .Cells(R, .Columns("입원일자").Index).Value = snbR.Ibymd
                ' bT comes back ByRef holding the room rows in the batch period. It is stored in
                ' the Tag for sprBatch_TextTipFetch.
                Bsh = SelBsh(Trim(snbR.itAuto), snbR.Fymd, snbR.Lymd, bT)
                .Cells(R, .Columns("병실").Index).Value = BscodeStr(Bsh)
                .Cells(R, .Columns("병실").Index).Tag = bT

                .Cells(R, .Columns("거래처").Index).Value = SelectVenNM(snbR.Vender)
                .Cells(R, .Columns("거래처").Index).Tag = snbR.Vender

                ' R is advanced first, so the styling below refers to the row just filled as R -
                ' 1.
                R += 1
                With .Cells(R - 1, 0, R - 1, .ColumnCount - 1)
                    ' careCheck "2" colours the whole row red and "1" blue. Any other value keeps
                    ' the default colour.
                    Select Case Trim(snbR.careCheck)
                        Case "2"
                            .ForeColor = Color.Red
                        Case "1"
                            .ForeColor = Color.Blue
                    End Select
                End With

                ' Batches that belong to a different admission than the itAuto passed in are
                ' shaded light green.
                If itAuto <> snbR.itAuto Then
                    .Rows(R - 1).BackColor = Color.FromArgb(210, 237, 129)
                End If

            Next
        End With
    End Sub

    Private Function CalKumak(Auto As Integer, Gubun As String, Kind As String) As Double
        Dim Q As String, dT As DataTable, sQ As String = Nothing

        ' Gubun chooses the payment type and Kind the charge group, which together name one
        ' snbatchlist amount column.
        Select Case Gubun
            Case "cash"
                Select Case Kind
                    Case "care"
                        sQ = "snbl_carecashkumak"
                    Case "daiper"
                        sQ = "snbl_daipercashkumak"
                    Case "etc"
                        sQ = "snbl_etccashkumak"
                End Select
            Case "card"
                Select Case Kind
                    Case "care"
                        sQ = "snbl_carecardkumak"
                    Case "daiper"
                        sQ = "snbl_daipercardkumak"
                    Case "etc"
                        sQ = "snbl_etccardkumak"
                End Select
            Case "dc"
                Select Case Kind
                    Case "care"
                        sQ = "snbl_caredckumak"
                    Case "daiper"
                        sQ = "snbl_daiperdckumak"
                    Case "etc"
                        sQ = "snbl_etcdckumak"
                End Select
        End Select

        Q = " SELECT "
        ' IFNULL turns the SUM over no matching rows into 0 instead of NULL.
        Q = Q & " IFNULL(SUM(" & sQ & "), 0) AS 'calc' "
        Q = Q & " FROM snbatchlist "
        Q = Q & " WHERE snbl_snbauto = " & Auto
        Q = Q & " AND snbl_dc <> '1' "
        dT = My_SELECT(myCon, Q, "care")
        ' The sum passes through the "#,##0" pattern before it becomes the Double result, so any
        ' fraction is rounded to a whole amount.
        CalKumak = Format(dT.Rows(0)("calc"), "#,##0")

    End Function

#End Region

#Region "프린터 설정"
    ''' <summary>
    ''' 프린터 속성 설정
    ''' </summary>
    Private Sub LoadPrtSet()
        Dim Dialog As New PrintDialog
        ' Only OK replaces PrintSetting. Cancelling keeps the earlier settings.
        If Dialog.ShowDialog() = DialogResult.OK Then
            PrintSetting = Dialog.PrinterSettings
        End If
        Dialog = Nothing
    End Sub

#End Region

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick

        ' Double-clicks on column headers are cancelled. Data cells are left to other handlers.
        If e.ColumnHeader Then
            e.Cancel = True
        End If

    End Sub
    Friend Sub LoadVenderInformation(ByRef PrtRC As PrintRecordCare, Optional Ven As String = "", Optional UserVen As String = "")
        Dim Q As String, dT As DataTable, dR As DataRow, venBu As String

        ' An explicit Ven wins. Otherwise a user whose Bu is "0000" uses UserVen, and any other
        ' user uses their own Bu. For example, Ven="" with Bu="0000" and UserVen="0012" looks up
        ' "0012".
        venBu = If(Ven <> "", Ven, If(mUsrR.Bu = "0000", UserVen, mUsrR.Bu))

        Q = " SELECT * FROM vender WHERE vender_auto = '" & MySqlHelper.EscapeString(If(venBu, "")) & "' "
        dT = My_SELECT(myCon, Q, "care")
        ' When no vendor matches, PrtRC is returned unchanged.
        If dT.Rows.Count = 0 Then Exit Sub
        dR = dT.Rows(0)
        ' PrtRC is ByRef, so these assignments reach the caller's record.
        PrtRC.VenName = dR("vender_nm")
        PrtRC.SaupCode = dR("vender_saup")
        PrtRC.Ceo = dR("vender_ceo")
        PrtRC.Tel = dR("vender_tel")
        PrtRC.Address = dR("vender_address")
        dR = Nothing
    End Sub

    ''' <summary>
    ''' 간병수납 프로그램 설정
    ''' </summary>
    Private Sub LoadPgSet()
        Dim fr As New frmCareSetting
        fr.ShowDialog()
    End Sub

    ''' <summary>
    ''' 간병수납 DB 변환
    ''' </summary>
    Private Sub ChangeData()
        Dim f As frmCareTranse, M As String = Nothing
        ' Dbchk fills M ByRef, and M is passed on to the conversion form. A True result asks the
        ' user before running the conversion again.
        If Dbchk(M) Then
            If Msg("현재 데이터 변환이 완료된 상태입니다. 그래도 실행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            Else
                Return
            End If
        End If
        f = New frmCareTranse(M)
        f.ShowDialog()
        ' The restart notice appears only when the conversion form reports TCheck.
        If f.TCheck Then Msg("변환 작업이 완료되었습니다." & vbCrLf &
                              "프로그램을 재실행 해 주세요.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Function SelectSnbL(Auto As String) As String
        Dim Q As String, dT As DataTable
        Q = " SELECT snbl_snymd FROM snbatchlist WHERE snbl_snbauto = " & Auto & " "
        ' The latest row is picked by the highest snbl_auto, not by date. No rows gives "", which
        ' the caller formats as "0000-00-00".
        Q = Q & " ORDER BY snbl_auto DESC LIMIT 1 "
        dT = My_SELECT(myCon, Q, "care")

        If dT.Rows.Count = 0 Then
            SelectSnbL = ""
        Else
            SelectSnbL = Trim(dT.Rows(0)("snbl_snymd"))
        End If
    End Function


#Region "환불처리"

    Private Sub Refund()
        Dim Kumak As Double = tVal(txtAdvanceKumak.Text)
        ' Nothing happens unless a chart is loaded (itAuto > 0) and the advance amount is
        ' positive.
        If _chartInfo.itAuto > 0 Then
            If Kumak > 0 Then
            Else
                Return
            End If

            If Msg("선납금액을 전부 환불하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                Exit Sub
            End If
            선납금환불(Kumak)
        End If

    End Sub

    Friend Function 선납금환불(Kumak As Double) As Boolean
        Dim sR As New snRecord
        Dim Dc As Double = 0
        sR.Saup = _chartInfo.Saup
        sR.Weibgu = "1"
        sR.Chart = _chartInfo.Chart
        sR.Suname = _chartInfo.Suname
        sR.Yuhyung = _chartInfo.Yuhyung
        sR.Jinchal = _chartInfo.Jinchal
        sR.bsCode = _chartInfo.bsCode
        sR.Snymd = Format(dtiSnYmd.Value, "yyyyMMdd")
        sR.JAuto = _chartInfo.itAuto
        sR.Cash = Kumak
        ' A zero amount can only come from other callers, because Refund already stops at zero.
        ' Declining here is the only path that returns False.
        If Kumak = 0 Then
            If Msg("수납할 금액이 없습니다.!!" & vbCrLf &
                      "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                Return False
            End If
        End If
        sR.User = _currentUser.ID
        sR.Chamgo = "선납금 환불"
        sR.Symd = sR.Snymd
        sR.Eymd = sR.Snymd
        ' The refund is posted for the payment date with no discount.
        snbmOutAdd(sR.Snymd, Kumak, Dc, "2", True, True)
        ' The advance box is refreshed from the stored deposit balance, so it shows what remains
        ' after the refund.
        txtAdvanceKumak.Text = depositRestSeek("2", _chartInfo.Chart, 0, "", False)
        Return True
    End Function

#End Region


    Private Sub sbmoenyAdd(Auto As Double, Memo As String)
        Dim Q As String = " INSERT INTO sbmoney ( sm_snbmauto, sm_memo ) "
        ' Auto is written as a bare number. The memo is escaped, and Nothing becomes an empty
        ' string.
        Q = Q & String.Format(" VALUES ( {0}, '{1}' ) ", Auto, MySqlHelper.EscapeString(If(Memo, "")))
        My_EXECUTE(myCon, Q, "care")
    End Sub

    Private Shared Sub snbmInAdd(snR As snRecord, snAuto As Double, pUsrR As clsVarSetup.userRecord)
        ' A new deposit entry of kind "3" starts with its remaining balance equal to the paid
        ' cash, because none of it has been used yet.
        Dim sR As New snbmRecord(True)
        sR.Auto = 0
        sR.Section = "0"
        sR.Kind = "3"
        sR.itAuto = snR.JAuto
        sR.Chart = snR.Chart
        sR.snblAuto = snAuto
        sR.Ymd = snR.Snymd
        sR.Check = 0
        sR.depositKumak = snR.Cash
        sR.depositRest = sR.depositKumak
        sR.Name = ""
        sR.Dc = "0"
        sR.inUser = pUsrR.ID
        snbmTableAdd(sR)
    End Sub


    Private Sub 거래처변환_Click(sender As Object, e As EventArgs) Handles 거래처변환.Click
        Dim f As frmCareChangeVender, CVen As String, Q As String, R As snbRecord

        f = New frmCareChangeVender
        With sprBatch.Sheets(0)
            ' R is set only when the active row's Tag holds an snbRecord.
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is snbRecord Then R = CType(.Cells(.ActiveRowIndex, 0).Tag, snbRecord)
            ' Only batches whose careCheck is "0" may change vendor. Any other value stops before
            ' the vendor dialog opens.
            If R.careCheck <> "0" Then
                Msg("수납이 된 계산은 거래처를 변경하실 수 없습니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            f.ShowDialog()
            CVen = f.CVen
            ' An empty CVen means no vendor was chosen, so the database is left alone.
            If CVen = "" Then
                Exit Sub
            End If
            Q = " UPDATE snbatch SET snb_vender = '" & MySqlHelper.EscapeString(CVen) & "' "
            Q = Q & " WHERE snb_auto = " & R.Auto
            My_EXECUTE(myCon, Q, "care")
            ' The grid cell is updated in place, with the name as the value and the code in the
            ' Tag, instead of reloading the sheet.
            .Cells(.ActiveRowIndex, .Columns("거래처").Index).Value = SelectVenNM(CVen)
            .Cells(.ActiveRowIndex, .Columns("거래처").Index).Tag = CVen
        End With
        Popup("변경되었습니다.", Me, 2000)

    End Sub

#Region "2019년 11월 입사데이타 병실 표시"

    Private Sub sprBatch_CellClick(sender As Object, e As CellClickEventArgs) Handles sprBatch.CellClick
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader = False Then
                ' Right-clicking first moves the active cell to the clicked cell, so ctmsBatch
                ' actions such as 거래처변환 act on that row.
                SetActiveCell_RClick(DirectCast(sender, FpSpread), e)
                ctmsBatch.Show(Cursor.Position)
            End If
        End If
    End Sub

    Private Function SelBsh(ItAuto As String, Symd As String, Eymd As String, ByRef dT As DataTable) As String
        Dim Q As String

        ' First takes every room record dated inside the batch period, newest first. For example,
        ' for 20191101–20191130 with moves on 20191020 and 20191115, it returns only 20191115.
        Q = " SELECT bsh_bscode FROM bsh "
        Q = Q & " WHERE bsh_itauto = " & ItAuto
        Q = Q & " AND bsh_ymd BETWEEN '" & MySqlHelper.EscapeString(If(Symd, "")) & "' AND '" & MySqlHelper.EscapeString(If(Eymd, "")) & "' "
        Q = Q & " ORDER BY bsh_ymd DESC "
        dT = My_SELECT(myCon, Q, WSREC.DBDir)

        If dT.Rows.Count = 0 Then
            ' If the period has no record, the empty table is released and the query falls back to
            ' the last record on or before the start date. In the example, that would be 20191020.
            dT.Dispose()
            dT = Nothing
            Q = " SELECT bsh_bscode FROM bsh "
            Q = Q & " WHERE bsh_itauto = " & ItAuto
            Q = Q & " AND bsh_ymd <= '" & MySqlHelper.EscapeString(If(Symd, "")) & "' "
            Q = Q & " ORDER BY bsh_ymd DESC "
            Q = Q & " LIMIT 1 "
            dT = My_SELECT(myCon, Q, WSREC.DBDir)
        End If

        ' The first row is the newest room code. An empty string means the admission has no room
        ' history.
        Return If(dT.Rows.Count = 0, "", dT.Rows(0)("bsh_bscode"))
    End Function

    Private Sub sprBatch_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprBatch.TextTipFetch
        Dim T As String = ""
        ' Spread's own tip is always suppressed. Room names are shown through the separate tt
        ' ToolTip instead.
        e.ShowTip = False
        With sprBatch.Sheets(0)
            If e.ColumnHeader = False Then
                If e.Column = .Columns("병실").Index Then
                    If TypeOf .Cells(e.Row, .Columns("병실").Index).Tag Is DataTable Then
                        Dim dT As DataTable
                        dT = CType(.Cells(e.Row, .Columns("병실").Index).Tag, DataTable)
                        Dim i As Integer = 1
                        For Each dR As DataRow In dT.Rows
                            T &= BscodeStr(Trim(dR("bsh_bscode")))
                            ' Names are joined with ", " between them only. Two rows give "A, B"
                            ' with no trailing comma.
                            If i < dT.Rows.Count Then
                                T &= ", "
                            End If
                            i += 1
                        Next
                        tt.SetToolTip(sprBatch, T)
                    End If
                End If
            End If
        End With
    End Sub
#End Region

End Class

Friend Class ClsCareLogin

    Friend Function LogShow(ByRef tWSREC As clsVarSetup.SuRec,
                           ByRef progName As String, ByRef tCon As MySql.Data.MySqlClient.MySqlConnection,
                           Optional ByRef tappPath As String = "",
                           Optional ByRef tEMRSIGN As Short = 0,
                           Optional ByRef tsignFile As String = "",
                           Optional ByRef tEMRSignAuto As String = "") As clsVarSetup.userRecord

        WSREC = tWSREC
        PRONAME = progName
        myCon = tCon
        APPPATH = tappPath
        ' A blank application path falls back to the exe's folder.
        If Trim(APPPATH) = "" Then APPPATH = Application.StartupPath
        EMRSIGN = tEMRSIGN

        ComNameSeek()

        ' COMIP is looked up from COMNAME.
        COMIP = ComputerIPSeek(COMNAME)

        ' Starts from no user, so that a window closed without a login returns none.
        userR = New clsVarSetup.userRecord
        Dim f As New frmCareLogin

        f.userLoad()
        f.BringToFront()
        f.ShowDialog()

        ' Returns whatever user record remains after the login dialog closes.
        Return userR
    End Function
End Class
