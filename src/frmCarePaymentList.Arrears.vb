' Fills and maintains a FarPoint spread of billing rows per admission, and works out unpaid
' amounts from the snbatch and snbatchlist tables. For each record, spreadInsertFromBase writes
' the fixed columns first. snBatchListSeek then writes each section "1" snbatchlist row into the
' month group chosen by nMonth, adding rows for extra entries. restKumakSeekFromSNBL totals each
' snbatch record's agreed amounts minus what was received, through snblCareRestKumakSeek. Every
' query goes through My_SELECT on the shared myCon connection, and user-supplied text is escaped
' before concatenation.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports galriVan.modCareMain
Imports galriVan.modCareList
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class frmCarePaymentList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Nothing becomes "", so the built SQL gets an empty quoted literal and no exception is
    ''' raised; other text has quotes and backslashes escaped for MySQL.
    ''' </summary>
    Private Function EscapeSqlValue(ByVal Value As String) As String
        If Value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Value)
    End Function

    ''' <summary>
    ''' Writes the per-admission columns to Row, before any month group is filled; snBatchListSeek
    ''' also calls it to copy these values onto each extra row it adds.
    ''' </summary>
    Private Sub spreadInsertFromBase(ByVal snbR As snbRecord, ByVal Row As Integer)

        With sprList.Sheets(0)
            .Cells(Row, .Columns("차트번호").Index).Value = snbR.Chart
            .Cells(Row, .Columns("거래처").Index).Value = LoadVenNM(snbR.Vender)
            .Cells(Row, .Columns("수진자명").Index).Value = snbR.Suname
            .Cells(Row, .Columns("성").Index).Value = snbR.Sex
            .Cells(Row, .Columns("나이").Index).Value = snbR.Age
            ' Val turns an eight-digit yyyyMMdd string into a number, and the mask splits it 4-2-2
            ' with dashes.
            .Cells(Row, .Columns("입원일자").Index).Value = Format(Val(snbR.Ibymd), "0000-00-00")
            ' A blank discharge date stays blank; formatting it would give Val("") = 0 and show
            ' "0000-00-00".
            .Cells(Row, .Columns("퇴원일자").Index).Value = IIf(snbR.Teymd = "", "", Format(Val(snbR.Teymd), "0000-00-00"))
            .Cells(Row, .Columns("유형").Index).Value = yuhyungNameSeek(snbR.Yuhyung)
            .Cells(Row, .Columns("종별").Index).Value = jongblNameSeek(snbR.Jongbl)
            .Cells(Row, .Columns("병실").Index).Value = BscodeStr(snbR.bsCode)
            .Cells(Row, .Columns("주보호자이름").Index).Value = snbR.guardianName
            .Cells(Row, .Columns("주보호자연락처").Index).Value = snbR.guardianTel
            .Cells(Row, .Columns("부보호자이름").Index).Value = snbR.guardianName2
            .Cells(Row, .Columns("부보호자연락처").Index).Value = snbR.guardianTel2

            .Cells(Row, .Columns("수납종류").Index).Value = baseKindNameSeek(snbR.Kind)
            If Trim(snbR.Kind) = "1" Then
                .Cells(Row, .Columns("수납종류").Index).ForeColor = Color.Blue
            End If

            ' The "#,###" mask groups thousands (1234567 shows as "1,234,567") and shows a zero
            ' amount as an empty cell.
            .Cells(Row, .Columns("간병비(약정)").Index).Value = Format(snbR.baseCareKumak, "#,###")
            .Cells(Row, .Columns("기저귀(약정)").Index).Value = Format(snbR.baseDaiperKumak, "#,###")
            .Cells(Row, .Columns("기타(약정)").Index).Value = Format(snbR.baseEtcKumak, "#,###")

            .Cells(Row, .Columns("기본정보참고사항").Index).Value = Trim(snbR.baseChamgo)
        End With
    End Sub

    ''' <summary>
    ''' Returns care + diaper + etc outstanding for one admission and also hands back each part by
    ''' reference; all four are reset to 0 first, which the accumulating helper depends on.
    ''' </summary>
    Private Function restKumakSeekFromSNBL(ByVal Vender As String, ByVal Chart As String, ByVal Ibymd As String, _
                                           ByVal Eymd As String, ByRef restKumak As Double, ByRef careRest As Double, _
                                           Optional ByRef daiperRest As Double = 0, Optional ByRef etcRest As Double = 0) As Double
        restKumak = 0 : careRest = 0 : daiperRest = 0 : etcRest = 0

        Dim SQL As String = ""
        SQL = " SELECT * FROM snbatch "
        SQL &= " WHERE snb_chart = '" & EscapeSqlValue(Chart) & "' "
        SQL &= " AND snb_ibymd = '" & EscapeSqlValue(Ibymd) & "' "
        ' Records flagged snb_dc = '1' are left out of the totals.
        SQL &= " AND snb_dc <> '1' "

        Dim dt As DataTable = My_SELECT(myCon, SQL, "care")
        ' No snbatch record means nothing is outstanding, so every output stays 0.
        If dt.Rows.Count = 0 Then
            dt = Nothing : Return 0
        End If

        For Each dr As DataRow In dt.Rows
            Dim snbR As snbRecord = snbReadFromRs(dr)

            '간병비 및 기타금액 미납계산
            snblCareRestKumakSeek(snbR.Auto, Eymd, snbR.careKumak, snbR.daiperKumak, snbR.etcKumak, careRest, daiperRest, etcRest)
        Next

        ' Example: two records agreed at care 300,000 and 200,000, with 250,000 and 200,000
        ' received by Eymd, leave careRest = 50,000; diaper and etc add the same way.
        restKumak = careRest + daiperRest + etcRest

        dt = Nothing : Return restKumak
    End Function

    ''' <summary>
    ''' Writes each section "1" payment row of one snbatch record into month group nMonth, starting
    ''' at sRow. It returns False when the record has no rows left after filtering, and True
    ''' otherwise.
    ''' </summary>
    Private Function snBatchListSeek(ByVal snbR As snbRecord, ByVal sRow As Integer, ByVal nMonth As Integer, _
                                     ByVal notNextYear As Boolean) As Boolean
        Dim LastYmd As String = Format(dtpYmd.Value, "yyyyMMdd")

        Dim SQL As String = ""
        SQL = " SELECT * FROM snbatchlist "
        SQL &= " WHERE snbl_snbauto = " & snbR.Auto & " "
        ' With notNextYear set, only payments dated on or before the date picker's day are listed.
        If notNextYear = True Then
            SQL &= " AND snbl_snymd <= '" & LastYmd & "' "
        End If
        SQL &= " AND snbl_dc <> '1' "
        SQL &= " ORDER BY snbl_section ASC, snbl_seq ASC "

        Dim dt As DataTable = My_SELECT(myCon, SQL, "care")
        If dt.Rows.Count = 0 Then dt = Nothing : Return False

        ' tRow starts one row above sRow, so the first payment lands on sRow and each later one
        ' goes one row below.
        Dim tRow As Integer = sRow - 1
        Dim MiNapKumak As Double
        For Each dr As DataRow In dt.Rows
            Dim snblR As snblRecord = snblReadFromDR(dr, False)

            With Me.sprList.Sheets(0)
                Select Case Trim(snblR.Section)
                    ' Section "0" rows take up no spread row.
                    Case "0" '수납이력 없음

                    Case "1" '수납이력 있음
                        ' The row's outstanding amount is the sum of its three per-item remainders
                        ' stored in snbatchlist.
                        MiNapKumak = snblR.careRest + snblR.daiperRest + snblR.etcRest : tRow += 1
                        ' When the payment runs past the last sheet row, a row is added and filled
                        ' with the record's base columns so the line still reads on its own.
                        If tRow >= .RowCount Then
                            .RowCount += 1 : spreadInsertFromBase(snbR, tRow)
                        End If

                        .Cells(tRow, .Columns("수납일자(케어)" & nMonth).Index).Value = Format(Val(snblR.Snymd), "0000-00-00")
                        .Cells(tRow, .Columns("간병비(케어)" & nMonth).Index).Value = Format(snblR.careKumak, "#,###")
                        .Cells(tRow, .Columns("기저귀(케어)" & nMonth).Index).Value = Format(snblR.daiperKumak, "#,###")
                        .Cells(tRow, .Columns("기타(케어)" & nMonth).Index).Value = Format(snblR.etcKumak, "#,###")

                        .Cells(tRow, .Columns("미납금액(케어)" & nMonth).Index).Value = Format(MiNapKumak, "#,###")
                End Select
            End With
        Next

        dt = Nothing : Return True
    End Function

    ''' <summary>
    ''' Adds snKumak minus the section "0" amounts received by Eymd to restKumak. The result
    ''' accumulates, so the caller sets the starting value.
    ''' </summary>
    Private Function snblRestKumakSeek(ByVal snbAuto As Double, ByVal Eymd As String, ByVal snKumak As Double, ByRef restKumak As Double) As Boolean

        Dim dt As DataTable
        Dim SQL As String
        Dim tmpKumak As Double = 0

        ' Cash, card, the cashyong column and the dc column all count as received; IFNULL around
        ' the whole sum gives 0 when no rows match.
        SQL = " SELECT IFNULL(SUM(snbl_cashkumak) + SUM(snbl_cardkumak) + SUM(snbl_cashyongkumak) + SUM(snbl_dckumak), 0) FROM snbatchlist "
        SQL &= " WHERE snbl_snbauto = " & snbAuto & " "
        SQL &= " AND snbl_section = '0' "
        SQL &= " AND snbl_snymd <= '" & EscapeSqlValue(Eymd) & "' "
        SQL &= " AND snbl_dc <> '1' "
        SQL &= " ORDER BY snbl_snymd DESC "

        dt = My_SELECT(myCon, SQL, "care")
        If dt.Rows.Count > 0 Then
            tmpKumak = dt.Rows(0)(0)
        End If

        dt = Nothing : restKumak += (snKumak - tmpKumak)

        Return True
    End Function

    ''' <summary>
    ''' Adds, per item, the agreed amount minus the section "1" amounts received by Eymd to the
    ''' three running totals. Callers must zero them first.
    ''' </summary>
    Private Function snblCareRestKumakSeek(ByVal snbAuto As Double, ByVal Eymd As String, ByVal CareKumak As Double, _
                                           ByVal DaiperKumak As Double, ByVal EtcKumak As Double, _
                                           ByRef careRest As Double, ByRef daiperRest As Double, ByRef etcRest As Double) As Boolean

        Dim dt As DataTable
        Dim SQL As String
        Dim tmpCareKumak As Double = 0
        Dim tmpDaiperKumak As Double = 0
        Dim tmpEtcKumak As Double = 0

        ' Each SUM is wrapped in its own IFNULL, so a column with no values counts as 0 and
        ' doesn't blank the item's total.
        SQL = " SELECT IFNULL(SUM(snbl_carecashkumak), 0) + IFNULL(SUM(snbl_carecardkumak), 0) + IFNULL(SUM(snbl_caredckumak), 0) carekumak, "
        SQL &= " IFNULL(SUM(snbl_daipercashkumak), 0) + IFNULL(SUM(snbl_daipercardkumak), 0) + IFNULL(SUM(snbl_daiperdckumak), 0) daiperkumak, "
        SQL &= " IFNULL(SUM(snbl_etccashkumak), 0) + IFNULL(SUM(snbl_etccardkumak), 0) + IFNULL(SUM(snbl_etcdckumak), 0) etckumak "
        SQL &= " FROM snbatchlist "
        SQL &= " WHERE snbl_snbauto = " & snbAuto & " "
        SQL &= " AND snbl_section = '1' "
        SQL &= " AND snbl_snymd <= '" & EscapeSqlValue(Eymd) & "' "
        SQL &= " AND snbl_dc <> '1' "
        SQL &= " ORDER BY snbl_snymd DESC "

        dt = My_SELECT(myCon, SQL, "care")
        ' An aggregate with no GROUP BY returns one row even when nothing matches, so the zero
        ' defaults apply only if the helper returns no row.
        If dt.Rows.Count > 0 Then
            tmpCareKumak = dt.Rows(0)("carekumak")
            tmpDaiperKumak = dt.Rows(0)("daiperkumak")
            tmpEtcKumak = dt.Rows(0)("etckumak")
        End If

        dt = Nothing

        careRest += (CareKumak - tmpCareKumak)
        daiperRest += (DaiperKumak - tmpDaiperKumak)
        etcRest += (EtcKumak - tmpEtcKumak)

        dt = Nothing : Return True
    End Function

    ''' <summary>
    ''' Rebuilds the vendor list as "code | name" items, then selects the user's own vendor if it is
    ''' listed and the first item otherwise.
    ''' </summary>
    Private Sub LoadVenCombo()
        Dim strSql As String
        Dim strBup As String = ""

        cmbVender.Items.Clear()
        ' Only users whose Part is "9" get the "0000" all-vendors item; every user gets the "9999"
        ' item.
        If mUsrR.Part = "9" Then
            cmbVender.Items.Add("0000 | " & "전체")
        End If
        cmbVender.Items.Add("9999 | 미등록")

        ' Only vendors whose end date is today or later and whose vender_dc is '0' are listed;
        ' users other than Part "9" see only their own vendor mUsrR.Bu.
        strSql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        If mUsrR.Part <> "9" Then
            strSql &= " AND vender_auto = '" & EscapeSqlValue(mUsrR.Bu) & "' "
        End If

        Dim dt As DataTable = My_SELECT(myCon, strSql, "care")

        If dt.Rows.Count = 0 Then
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each row As DataRow In dt.Rows
            cmbVender.Items.Add(Trim(row("vender_auto") & "") & " | " & Trim(row("vender_nm") & ""))
            If Trim(row("vender_auto") & "") = mUsrR.Bu Then
                strBup = Trim(row("vender_auto") & "") & " | " & Trim(row("vender_nm") & "")
            End If
        Next

        If strBup <> "" Then
            cmbVender.SelectedItem = strBup
        Else
            cmbVender.SelectedIndex = 0
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' "9999" is answered without a query, matching the combo item; an unknown code returns "".
    ''' </summary>
    Private Function LoadVenNM(ByVal Code As String) As String
        If Code = "9999" Then
            Return "미등록"
        End If

        Dim strSql As String
        Dim strReturn As String = ""

        strSql = " SELECT vender_nm FROM vender WHERE vender_auto = '" & EscapeSqlValue(Code) & "' "

        Dim dt As DataTable = My_SELECT(myCon, strSql, "care")
        If dt.Rows.Count = 0 Then
            Return ""
        Else
            strReturn = Trim(dt.Rows(0)("vender_nm") & "")
        End If

        dt = Nothing

        Return strReturn
    End Function

    ''' <summary>
    ''' Keeps this box and chkNotNextYear from both being checked, but only after FormLoadChk is
    ''' set, so settings applied while the form loads are left alone.
    ''' </summary>
    Private Sub chkTewonMinap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTewonMinap.CheckedChanged
        If FormLoadChk = True Then
            If chkTewonMinap.Checked = True Then
                chkNotNextYear.Checked = False
            End If
        End If
    End Sub

    Private Sub chkNotNextYear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotNextYear.CheckedChanged
        If FormLoadChk = True Then
            If chkNotNextYear.Checked = True Then
                chkTewonMinap.Checked = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt and its selection reset each time the combo gets focus.
    ''' </summary>
    Private Sub cmbVender_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbVender.Enter
        LoadVenCombo()
    End Sub

    Private Sub sprList_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If FormLoadChk = False Then Exit Sub

        ' A header click cancels the spread's own handling; a right click sorts ascending by that
        ' column and opens the search box for it.
        If e.ColumnHeader = True Then
            e.Cancel = True

            If e.Button = Windows.Forms.MouseButtons.Right Then
                With Me.sprList.Sheets(0)
                    ' An empty sheet leaves the whole handler, so SpreadSort is skipped too.
                    If .RowCount = 0 Then Exit Sub
                    .SortRows(e.Column, True, False)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
            End If
        End If


        ' Runs for every click once the form has loaded, including clicks on cells.
        SpreadSort(sender, e)
    End Sub

    Private Sub sprList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If FormLoadChk = False Then Exit Sub

        If e.ColumnHeader = True Then
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Draws the dotted blue dividers of the column groups (the right border the designer gives the
    ''' group-ending columns) on the last row, the one being filled.
    ''' </summary>
    Private Sub ApplyBorders()
        With sprList.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            Dim Cols As New List(Of String) From {"병실", "부보호자연락처", "기타(약정)", "기본정보참고사항"}
            ' The twelve month groups each end with a "미납금액(케어)" column numbered 1 to 12, the same
            ' suffixes snBatchListSeek takes as nMonth.
            For i As Integer = 1 To 12
                Cols.Add("미납금액(케어)" & i)
            Next
            For Each ColTag As String In Cols
                Dim Col As Integer = .Columns(ColTag).Index
                BorderSet(sprList.Sheets(0), .RowCount - 1, Col, .RowCount - 1, Col, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Dotted, Color.Blue), False, False, True, False)
            Next
        End With
    End Sub

End Class
