Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread
Imports cspVarSetup.clsVarSetup
Imports galriVan.modCareList

''' <summary>
''' 수납내역: the receipts (caresunap) of one date, for one patient or for all patients when the
''' chart is empty. A receipt can be cancelled here; the main window reloads its list afterwards.
''' </summary>
Public Class frmCareGb

    ''' <summary>
    ''' Stays False until Load has run the first ListLoad, so button clicks and date changes before
    ''' then do nothing.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    Dim PUsrR As userRecord
    Dim pChart As String
    Dim pSuname As String

    ''' <summary>
    ''' True lists the patient's receipts of every date (frmCareBill).
    ''' </summary>
    Protected AllDates As Boolean = False

    Public Sub New(UsrR As userRecord, listDate As Date, Chart As String, Suname As String)

        InitializeComponent()

        PUsrR = UsrR
        ' Concatenating with "" turns Nothing into an empty string, and an empty chart drops the
        ' chart filter so every patient's receipts are listed.
        pChart = Trim(Chart & "")
        pSuname = Trim(Suname & "")

        SpreadSetCursor(Me)

        ' Clears the placeholder row the designer creates.
        sprList.Sheets(0).RowCount = 0

        ' This raises dtiYmd's ValueChanged, but FormLoadChk is still False here, so no query runs
        ' before Load.
        dtiYmd.Value = listDate
        lbChart.Text = If(pChart = "", "전체 수진자", pChart & "(" & pSuname & ")")

    End Sub

    Private Sub frmCareGb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListLoad()
        FormLoadChk = True
    End Sub

    Private Sub frmCareGb_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnCancel.Click
        If FormLoadChk = False Then Exit Sub

        Select Case sender.Name
            Case btnExit.Name
                Me.Close()
            Case btnCancel.Name
                GbCancel()
        End Select
    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub

    ''' <summary>
    ''' caresunap columns are read under the gb_* names gbrReadFromRs expects.
    ''' </summary>
    Private Sub ListLoad()
        Dim Q As String
        Dim dT As New DataTable
        Dim gbR As gbRecord
        Dim R As Integer = 0
        ' Slots 0 to 4 hold the running cash, bank, card, discount and grand totals for the totals
        ' row.
        Dim Tot(4) As Double

        Q = " SELECT cs_auto AS gb_auto, cs_ymd AS gb_ymd, cs_num AS gb_num, "
        ' gb_gubun is filled with an empty constant rather than a caresunap column.
        Q &= " '' AS gb_gubun, cs_time AS gb_time, cs_chart AS gb_chart, "
        Q &= " cs_yuhyung AS gb_yuhyung, cs_jongbl AS gb_jongbl, cs_suname AS gb_suname, cs_sex AS gb_sex, "
        Q &= " cs_bscode AS gb_bscode, cs_inkumak AS gb_inkumak, cs_inkumakcard AS gb_inkumakcard, "
        Q &= " cs_inuser AS gb_inuser, cs_memo AS gb_memo, cs_etc1 AS gb_etc1, cs_etc2 AS gb_etc2, cs_etc3 AS gb_etc3, "
        Q &= " cs_intongjang AS gb_intongjang, cs_inkumakdc AS gb_inkumakdc, cs_vender AS gb_vender "
        Q &= " FROM care.caresunap WHERE 1 = 1 "
        ' The date and chart filters are appended only when they apply, so frmCareBill with no
        ' chart would list every receipt of every date.
        If AllDates = False Then Q &= " AND cs_ymd = @ymd "
        If pChart <> "" Then Q &= " AND cs_chart = @chart "
        Q &= " ORDER BY cs_ymd DESC, cs_num DESC "

        Using Cmd As New MySqlCommand(Q, myCon)
            ' Both parameters are always added; when a filter was not appended, its parameter is
            ' simply unused by the query.
            Cmd.Parameters.AddWithValue("@ymd", Format(dtiYmd.Value, "yyyyMMdd"))
            Cmd.Parameters.AddWithValue("@chart", pChart)
            Using Da As New MySqlDataAdapter(Cmd)
                Da.Fill(dT)
            End Using
        End Using

        With sprList.Sheets(0)
            .RowCount = 0
            If dT.Rows.Count = 0 Then Exit Sub
            ' One row more than the data rows, for the totals row filled after the loop.
            .RowCount = dT.Rows.Count + 1

            For Each dR As DataRow In dT.Rows
                gbR = gbrReadFromRs(dR)
                gbR.InTongjang = dR("gb_intongjang")
                gbR.inkumakDc = dR("gb_inkumakdc")
                gbR.Vender = Trim(dR("gb_vender") & "")

                .Cells(R, 0).Tag = gbR
                ' Ymd is yyyyMMdd text, so "20240131" becomes 20240131 and is shown as 2024-01-31;
                ' Time works the same way, with "0930" shown as 09:30.
                .Cells(R, .Columns("수납일자").Index).Value = Format(Val(gbR.Ymd), "0000-00-00")
                .Cells(R, .Columns("번호").Index).Value = gbR.Num
                .Cells(R, .Columns("시간").Index).Value = Format(Val(gbR.Time), "00:00")
                .Cells(R, .Columns("차트번호").Index).Value = gbR.Chart
                .Cells(R, .Columns("수진자명").Index).Value = gbR.Suname
                .Cells(R, .Columns("병실").Index).Value = BscodeStr(gbR.BsCode)
                .Cells(R, .Columns("현금").Index).Value = Format(gbR.Inkumak, "#,##0")
                .Cells(R, .Columns("통장").Index).Value = Format(gbR.InTongjang, "#,##0")
                .Cells(R, .Columns("카드").Index).Value = Format(gbR.InkumakCard, "#,##0")
                .Cells(R, .Columns("할인").Index).Value = Format(gbR.inkumakDc, "#,##0")
                ' The total leaves the discount out: cash 10,000 plus bank 5,000 plus card 20,000
                ' shows 35,000 even with a 3,000 discount.
                .Cells(R, .Columns("합계").Index).Value = Format(gbR.Inkumak + gbR.InTongjang + gbR.InkumakCard, "#,##0")
                .Cells(R, .Columns("수납자").Index).Value = gbR.Inuser
                .Cells(R, .Columns("비고").Index).Value = gbR.Memo

                ' Every total is summed from the same values shown in the row, so the totals row
                ' always matches the visible rows.
                Tot(0) += gbR.Inkumak : Tot(1) += gbR.InTongjang : Tot(2) += gbR.InkumakCard
                Tot(3) += gbR.inkumakDc : Tot(4) += gbR.Inkumak + gbR.InTongjang + gbR.InkumakCard
                R += 1
            Next

            ' The last row holds the totals; its Tag is empty, so it cannot be cancelled.
            .Cells(R, .Columns("수진자명").Index).Value = "합계"
            .Cells(R, .Columns("현금").Index).Value = Format(Tot(0), "#,##0")
            .Cells(R, .Columns("통장").Index).Value = Format(Tot(1), "#,##0")
            .Cells(R, .Columns("카드").Index).Value = Format(Tot(2), "#,##0")
            .Cells(R, .Columns("할인").Index).Value = Format(Tot(3), "#,##0")
            .Cells(R, .Columns("합계").Index).Value = Format(Tot(4), "#,##0")
            .Rows(R).BackColor = Color.FromArgb(235, 241, 222)
        End With

        dT = Nothing
    End Sub

    ''' <summary>
    ''' Cancels the active receipt the way frmCareChart's 수납내역삭제 does (ReceiptCancel).
    ''' </summary>
    Private Sub GbCancel()
        Dim gbR As gbRecord

        ' The delete permission is checked before any row is read, so a user without it never
        ' reaches the confirmation.
        If UserLevelChk("delete") = False Then
            LevelMsg()
            Exit Sub
        End If

        With sprList.Sheets(0)
            ' Only data rows carry a gbRecord Tag, so an empty grid or the totals row ends here
            ' without a message.
            If .RowCount = 0 Then Exit Sub
            If Not TypeOf .Cells(.ActiveRowIndex, 0).Tag Is gbRecord Then Exit Sub
            gbR = CType(.Cells(.ActiveRowIndex, 0).Tag, gbRecord)
        End With

        ' Answering No leaves the receipt and the list untouched.
        If Msg(gbR.Suname & "(" & gbR.Chart & ") " & Format(Val(gbR.Ymd), "0000-00-00") & " [" & gbR.Num & "]" & vbCrLf &
               "해당 수납내역을 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        ' The cancel routines belong to frmCareChart; an unshown instance reaches them.
        Dim f As New frmCareChart
        ' The user record is handed to the helper form before the call, so the cancel runs as this
        ' form's user.
        f.pUsrR = PUsrR
        f.ReceiptCancel(gbR.Auto)
        f.Dispose()

        Popup("수납이 취소되었습니다", Me, 2000)
        ' The list is reloaded after the cancel so the grid and the totals row match the database
        ' again.
        ListLoad()
    End Sub

End Class
