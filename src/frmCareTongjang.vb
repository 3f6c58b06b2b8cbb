' Lists bank-deposit records from the tongjangcare table in a spread grid for a date range,
' filtered by chart number, vendor and record kind, and inserts day, month and grand total rows.
' The constructor fills the dates, chart box and vendor combo; Load and the search button both run
' ListLoad. ListLoad walks rows in date order and inserts a subtotal row whenever the day or month
' changes. DayKumak, MonKumak and AllKumak fill those rows from SumKumak, which rereads the filter
' controls and sums in the database. The totals therefore follow the controls as they stand when
' each is computed.
Imports cspDrawPrint.modDrawPrint
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win.Spread

Public Class frmCareTongjang

    ''' <summary>
    ''' Stays False until Load has run the first ListLoad, so button and grid handlers ignore events
    ''' raised before that.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    Dim PUsrR As userRecord

    ''' <summary>
    ''' Both date pickers get tDate, so the first query covers one day. A chart is shown as
    ''' "chart(name)", and ListLoad keeps only its first 8 characters.
    ''' </summary>
    Public Sub New(UsrR As userRecord, tDate As Date, Optional Chart As String = "", Optional SuName As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        PUsrR = UsrR

        SpreadSetCursor(Me)

        ' Starts with an empty grid, so nothing shows before the first query fills it.
        sprList.Sheets(0).RowCount = 0

        dtiSymd.Value = tDate
        dtiEymd.Value = tDate

        txtChartEvent_Set(txtChart)

        If Chart <> "" Then
            txtChart.Text = Chart + "(" + SuName + ")"
            txtChart.IsEnterInputKey = True
        End If

        ' Must run before ListLoad, which reads the vendor code from cmbVender.Text.
        LoadVenCombo()

    End Sub

    Private Sub frmCareTongjang_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ListLoad()

        FormLoadChk = True : Exit Sub

    End Sub

    Private Sub frmCareTongjang_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareTongjang_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        txtChart.Focus() : Exit Sub

    End Sub

    ''' <summary>
    ''' One handler serves three buttons and picks the action by comparing the late-bound sender
    ''' name.
    ''' </summary>
    Private Sub btn_Click(sender As System.Object, e As System.EventArgs) Handles btnExcel.Click, btnExit.Click, btnSearch.Click

        If FormLoadChk = False Then Exit Sub

        Select Case sender.name

            Case btnExit.Name
                Me.Close() : Exit Sub

            Case btnExcel.Name
                ' Exports the grid as shown, subtotal rows included.
                SaveExcel("통장내역 리스트", sprList, True) : Exit Sub

            Case btnSearch.Name
                ListLoad() : Exit Sub

        End Select

    End Sub

    Private Sub ListLoad()

        Dim tSql As String = ""
        Dim mDt As DataTable

        Dim stChart As String = Trim(Strings.Left(txtChart.Text, 8))
        Dim mSymd As String = Format(dtiSymd.Value, "yyyyMMdd")
        Dim mEymd As String = Format(dtiEymd.Value, "yyyyMMdd")

        ' Both dates are yyyyMMdd strings, so string order matches date order.
        If mSymd > mEymd Then
            Msg("검색기간을 확인하세요.", MessageBoxButtons.OK, 1, "") : Exit Sub
        End If

        ' gb is the index of the first checked option: 0 for all, 1 for 선납금, 2 for 수납. It is -1 if
        ' none is checked, and then no kind filter is added.
        Dim gb As Integer = Array.IndexOf({optAll.Checked, optIn.Checked, optOut.Checked}, True)

        ' The combo items read "code | name", so the first 4 characters are the code. Code "0000"
        ' or an empty combo adds no vendor filter, and the unknown checkbox also admits the
        ' unregistered code 9999.
        Dim Ven As String = Strings.Left(Trim(cmbVender.Text), 4)
        Dim Unk As Boolean = chkUnkonwn.Checked

        sprList.Sheets(0).RowCount = 0

        tSql = " SELECT * FROM tongjangcare WHERE "
        tSql += " tj_ymd >= '" + mSymd + "' "
        tSql += " AND tj_ymd <= '" + mEymd + "' "

        If stChart <> "" Then
            tSql += " AND tj_chart = '" + SqlText(stChart) + "' "
        End If

        If Ven <> "" And Ven <> "0000" Then
            If Unk = True Then
                tSql += " AND tj_vender in ( '" + SqlText(Ven) + "', '9999' ) "
            Else
                tSql += " AND tj_vender = '" + SqlText(Ven) + "' "
            End If
        End If

        Select Case gb
            Case 1
                tSql += " AND tj_gubun = '0' "
            Case 2
                tSql += " AND tj_gubun = '1' "
        End Select

        ' Sorting by date keeps each day's rows together, which the grouping loop below relies on.
        tSql += " ORDER BY tj_ymd ASC, tj_indate DESC "

        mDt = My_SELECT(myCon, tSql, "care")

        Dim sprListSheet As SheetView

        ' An empty result leaves the grid empty, with no total rows.
        If mDt.Rows.Count < 1 Then
            Exit Sub
        Else
            sprListSheet = sprList.Sheets(0)
            ' RowCount covers only data rows. Each AddRows call below inserts one more row, and i
            ' tracks the write position including those rows.
            sprListSheet.RowCount = mDt.Rows.Count
        End If

        Dim i As Integer = 0, strYmd As String = "", strMon As String = ""

        For Each dRow As DataRow In mDt.Rows

            Dim GuBun As String = Trim(dRow("tj_gubun") & "")

            sprListSheet.Cells(i, sprListSheet.Columns("구분").Index).Value = IIf(GuBun = "0", "선납금", "수납")
            sprListSheet.Cells(i, sprListSheet.Columns("구분").Index).ForeColor = IIf(GuBun = "0", Color.Blue, Color.Red)

            ' Val turns yyyyMMdd into a number, and "0000-00-00" formats it as yyyy-MM-dd.
            sprListSheet.Cells(i, sprListSheet.Columns("통장입금일").Index).Value = Format(Val(dRow("tj_ymd") & ""), "0000-00-00")
            ' The # placeholders drop zeros, so a missing processing date shows no digits.
            sprListSheet.Cells(i, sprListSheet.Columns("수납처리일").Index).Value = Format(Val(dRow("tj_snymd") & ""), "####-##-##")

            sprListSheet.Cells(i, sprListSheet.Columns("차트번호").Index).Value = Trim(dRow("tj_chart") & "")
            sprListSheet.Cells(i, sprListSheet.Columns("수진자명").Index).Value = Trim(dRow("tj_suname") & "")

            ' With "#,###", a zero amount shows blank; total rows use "#,##0" and show 0.
            sprListSheet.Cells(i, sprListSheet.Columns("통장입금금액").Index).Value = Format(CDbl(dRow("tj_inkumak")), "#,###")
            sprListSheet.Cells(i, sprListSheet.Columns("입금자명").Index).Value = Trim(dRow("tj_inname") & "")
            sprListSheet.Cells(i, sprListSheet.Columns("은행").Index).Value = Trim(dRow("tj_bank") & "")
            sprListSheet.Cells(i, sprListSheet.Columns("계좌번호").Index).Value = Trim(dRow("tj_account") & "")
            sprListSheet.Cells(i, sprListSheet.Columns("예금주").Index).Value = Trim(dRow("tj_accname") & "")
            sprListSheet.Cells(i, sprListSheet.Columns("영수번호").Index).Value = Trim(dRow("tj_num") & "")

            ' Looks up the vendor name once per row, each lookup its own query.
            sprListSheet.Cells(i, sprListSheet.Columns("거래처").Index).Value = LoadVenNM(Trim(dRow("tj_vender") & ""))

            ' Seeds the day and month trackers from the first row so no subtotal is inserted
            ' before it.
            If i = 0 Then
                strYmd = Trim(dRow("tj_ymd") & "")
                strMon = Strings.Left(Trim(dRow("tj_ymd") & ""), 6)
            End If

            ' The current row is already written at i. Inserting at i pushes it down one row, and
            ' the subtotal fills the gap above it. Example: rows dated D1, D1, then D2 in the next
            ' month. The third row is written at 2, the day total is inserted at 2, and the month
            ' total at 3. The data row ends at 4, and i becomes 5.
            If strYmd <> Trim(dRow("tj_ymd") & "") And i > 0 Then
                sprListSheet.AddRows(i, 1)
                DayKumak(i, strYmd)
                strYmd = Trim(dRow("tj_ymd") & "")
                i += 1
            End If

            ' A month change always comes with a day change, so the day total sits above the month
            ' total.
            If strMon <> Strings.Left(Trim(dRow("tj_ymd") & ""), 6) Then
                sprListSheet.AddRows(i, 1)
                MonKumak(i, strMon)
                strMon = Strings.Left(Trim(dRow("tj_ymd") & ""), 6)
                i += 1
            End If

            i += 1

        Next

        ' Closes the last day and month after the loop and adds the grand total at the end: at i,
        ' i+1 and i+2.
        sprListSheet.AddRows(i, 1)
        DayKumak(i, strYmd)

        sprListSheet.AddRows(i + 1, 1)
        MonKumak(i + 1, strMon)

        sprListSheet.AddRows(i + 2, 1)
        AllKumak(i + 2, "")

        ' Reapplies the merge setting to the refilled grid.
        MergeCell()

        sprListSheet = Nothing

        Exit Sub

    End Sub

    ''' <summary>
    ''' Writes a day-total row: the spans join the date and payer cells into wide label areas. The
    ''' amount comes from SumKumak with the 8-digit date.
    ''' </summary>
    Private Sub DayKumak(Row As Integer, Ymd As String)

        Dim sprListSheet As SheetView = sprList.Sheets(0)

        sprListSheet.Cells(Row, sprListSheet.Columns("구분").Index).Value = "합계"

        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).ColumnSpan = 4
        sprListSheet.Cells(Row, sprListSheet.Columns("입금자명").Index).ColumnSpan = 5

        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).HorizontalAlignment = CellHorizontalAlignment.Right
        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).Value = Format(Val(Ymd), "0000-00-00") + " 일 합 계     "
        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금금액").Index).Value = Format(SumKumak(Ymd), "#,##0")

        sprListSheet.Rows(Row).BackColor = Color.FromArgb(255, 255, 143)

        sprListSheet = Nothing

        Exit Sub

    End Sub

    ''' <summary>
    ''' Md is a 6-digit yyyyMM, so SumKumak matches it as a prefix of tj_ymd.
    ''' </summary>
    Private Sub MonKumak(Row As Integer, Md As String)

        Dim sprListSheet As SheetView = sprList.Sheets(0)

        sprListSheet.Cells(Row, sprListSheet.Columns("구분").Index).Value = "합계"

        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).ColumnSpan = 4
        sprListSheet.Cells(Row, sprListSheet.Columns("입금자명").Index).ColumnSpan = 5

        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).HorizontalAlignment = CellHorizontalAlignment.Right
        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).Value = Format(Val(Md), "0000-00") + " 월 합 계     "
        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금금액").Index).Value = Format(SumKumak(Md), "#,##0")

        sprListSheet.Rows(Row).BackColor = Color.FromArgb(235, 255, 143)

        sprListSheet = Nothing

        Exit Sub

    End Sub

    ''' <summary>
    ''' Passing "" makes SumKumak's prefix match cover every date in the range.
    ''' </summary>
    Private Sub AllKumak(Row As Integer, All As String)

        Dim sprListSheet As SheetView = sprList.Sheets(0)

        sprListSheet.Cells(Row, sprListSheet.Columns("구분").Index).Value = "합계"

        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).ColumnSpan = 4
        sprListSheet.Cells(Row, sprListSheet.Columns("입금자명").Index).ColumnSpan = 5

        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).HorizontalAlignment = CellHorizontalAlignment.Right
        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금일").Index).Value = " 전 체 합 계     "
        sprListSheet.Cells(Row, sprListSheet.Columns("통장입금금액").Index).Value = Format(SumKumak(All), "#,##0")

        sprListSheet.Rows(Row).BackColor = Color.FromArgb(215, 255, 143)

        sprListSheet = Nothing

        Exit Sub

    End Sub

    ''' <summary>
    ''' Sums in the database instead of the grid, so totals follow the current controls. The range
    ''' comes from the pickers' display text with dashes removed.
    ''' </summary>
    Private Function SumKumak(Ymd As String) As Double

        Dim tSql As String
        Dim mDt As DataTable

        Dim rtnD As Double

        Dim stSymd As String = Replace(dtiSymd.Text, "-", "")
        Dim stEymd As String = Replace(dtiEymd.Text, "-", "")

        Dim stVen As String = Strings.Left(Trim(cmbVender.Text), 4)
        Dim Unk As Boolean = chkUnkonwn.Checked

        Dim stChart As String = Strings.Left(Trim(txtChart.Text), 8)

        tSql = " SELECT IFNULL(SUM(tj_inkumak),0) as 'cal' FROM tongjangcare "
        tSql += " WHERE tj_ymd BETWEEN '" + SqlText(stSymd) + "' AND '" + SqlText(stEymd) + "' "

        ' An 8-character key matches one day exactly. Any other key is a prefix: 6 characters give
        ' a month, and "" gives the whole range.
        If Ymd.Length = 8 And Ymd <> "" Then
            tSql += " AND tj_ymd = '" + SqlText(Ymd) + "' "
        Else
            tSql += " AND tj_ymd LIKE '" + SqlText(Ymd) + "%' "
        End If

        If stVen <> "0000" Then
            If Unk = True Then
                tSql += " AND tj_vender IN ( '9999', '" + SqlText(stVen) + "' ) "
            Else
                tSql += " AND tj_vender = '" + SqlText(stVen) + "' "
            End If
        End If

        If stChart <> "" Then
            tSql += " AND tj_chart = '" + SqlText(stChart) + "' "
        End If

        ' Same kind codes as ListLoad: optIn maps to '0' and optOut to '1'.
        If optIn.Checked Then tSql += " AND tj_gubun = '0' "
        If optOut.Checked Then tSql += " AND tj_gubun = '1' "

        mDt = My_SELECT(myCon, tSql, "care")

        ' IFNULL makes the query return one row with 0 when nothing matches, so Rows(0) exists.
        rtnD = CDbl(mDt.Rows(0)("cal"))

        mDt = Nothing

        Return rtnD

    End Function

    ''' <summary>
    ''' Users of part "9" get a "0000 | 전체" (all) item and every active vendor. Other users get only
    ''' their own Bu vendor. "9999 | 미등록" is always listed. The user's own vendor is preselected
    ''' when present, otherwise the first item.
    ''' </summary>
    Private Sub LoadVenCombo()

        Dim tSql As String = ""
        Dim mDt As DataTable

        Dim strFirst As String = ""

        cmbVender.Items.Clear()

        If mUsrR.Part = "9" Then
            cmbVender.Items.Add("0000 | 전체")
        End If

        cmbVender.Items.Add("9999 | 미등록")

        ' A vendor is active only if its end date is today or later and vender_dc is '0'.
        tSql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" + Format(Today, "yyyyMMdd") + "' AND vender_dc = '0' "

        If mUsrR.Part <> "9" Then
            tSql += " AND vender_auto = '" + SqlText(mUsrR.Bu) + "' "
        End If

        mDt = My_SELECT(myCon, tSql, "care")

        If mDt.Rows.Count < 1 Then
            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each dRow As DataRow In mDt.Rows
            cmbVender.Items.Add(Trim(dRow("vender_auto") & "") + " | " + Trim(dRow("vender_nm") & ""))
            If Trim(dRow("vender_auto") & "") = mUsrR.Bu Then
                strFirst = Trim(dRow("vender_auto") & "") + " | " + Trim(dRow("vender_nm") & "")
            End If
        Next

        If strFirst <> "" Then
            cmbVender.SelectedItem = strFirst
        Else
            cmbVender.SelectedIndex = 0
        End If

        mDt = Nothing

    End Sub

    ''' <summary>
    ''' Code 9999 maps to a fixed label without a query. A code not found in vender yields "".
    ''' </summary>
    Private Function LoadVenNM(Code As String) As String

        Dim tSql As String = ""
        Dim mDt As DataTable

        Dim strNm As String

        If Code = "9999" Then
            strNm = "미등록"
        Else
            tSql = " SELECT vender_nm FROM vender WHERE vender_auto = '" + SqlText(Code) + "' "
            mDt = My_SELECT(myCon, tSql, "care")
            If mDt.Rows.Count < 1 Then
                strNm = ""
            Else
                strNm = Trim(mDt.Rows(0)("vender_nm") & "")
            End If
        End If

        Return strNm

    End Function

    ''' <summary>
    ''' Doubles backslashes and then single quotes for string literals. Example: a'b\c becomes
    ''' a''b\\c.
    ''' </summary>
    Private Function SqlText(Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    Private Sub sprList_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If FormLoadChk = False Then Exit Sub

        ' Cancels header clicks so the grid takes no default action on them.
        If e.ColumnHeader = True Then
            e.Cancel = True : Exit Sub
        End If

    End Sub

    Private Sub sprList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick

        If FormLoadChk = False Then Exit Sub

        If e.ColumnHeader = True Then
            e.Cancel = True : Exit Sub
        End If

    End Sub

    Private Sub chkAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAll.CheckedChanged
        MergeCell()
    End Sub

    ''' <summary>
    ''' With chkAll checked, each 구분 cell stands alone. Unchecked, adjacent equal values merge, so a
    ''' run of 수납 rows shows as one cell.
    ''' </summary>
    Private Sub MergeCell()
        Dim sprListSheet As SheetView = sprList.Sheets(0)
        If chkAll.Checked = True Then
            sprListSheet.SetColumnMerge(sprListSheet.Columns("구분").Index, FarPoint.Win.Spread.Model.MergePolicy.None)
        Else
            sprListSheet.SetColumnMerge(sprListSheet.Columns("구분").Index, FarPoint.Win.Spread.Model.MergePolicy.Always)
        End If
        sprListSheet = Nothing
    End Sub

End Class
