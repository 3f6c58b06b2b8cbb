' A form that works on one inpatient chart: it lists the chart's existing batch billing records,
' lets the user add new billing periods to a working grid, and writes the checked grid rows to the
' snbatch table. firstSetting must run first; it loads the patient's base info into sinfoR, fills
' the header fields and date pickers, and calls listLoad. listLoad fills sprList with every month
' up to the chosen month and sprListM with the chosen month only. AddCalculate checks a date range
' against sinfoR, the database and the grid, builds a record with snbDataMake, and appends it to
' sprListM through the parent form. batchCalculate then saves the checked sprListM rows one by one
' through oneChartCalculate, and the lists are reloaded.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspVarSetup
Imports cspModCommon.modCommon
Imports galriVan.modCareList
Imports galriVan.modCareMain

Public Class frmCareBatchChartCalculate
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Set True only at the end of Load, so btn_Click ignores any click that arrives before the
    ''' form has loaded.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' Base info for the patient, filled by firstSetting. listLoad and AddCalculate later read its
    ''' Chart, itAuto, Symd, Eymd and Ym, which act as the registered period's bounds.
    ''' </summary>
    Dim sinfoR As snBaseInfoRecord

    ''' <summary>
    ''' Set False by firstSetting and True once batchCalculate has gone through every grid row.
    ''' </summary>
    Dim nCaculated As Boolean

    ''' <summary>
    ''' Assigned from outside the form; snbTableAdd receives the whole record and snbTableRemove its
    ''' ID, so it must be set before Calculate is pressed.
    ''' </summary>
    Friend pUsrR As clsVarSetup.userRecord


    ''' <summary>
    ''' The constructor converts its Form argument to this type, and chartMonthList and AddCalculate
    ''' call its snbSpreadAdd to append rows to sprListM.
    ''' </summary>
    Dim frmCareBatchCalculate As frmCareBatchCalculate
    Public Sub New(ByVal myParentForm As Form)

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.frmCareBatchCalculate = myParentForm

        ' AddCalculate reads only the first character of the chosen item as nIndex, and any value
        ' other than "2" is treated as "1".
        cmbIndex.Items.AddRange(New Object() {"1 분할기간", "2 제외일자"})
        cmbIndex.SelectedIndex = 0

        sprList.Sheets(0).RowCount = 0
        sprListM.Sheets(0).RowCount = 0

    End Sub


    Private Sub frmCareBatchChartCalculate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A user whose Etc1 right is "F" can still browse and exit, but cannot add periods or save
        ' them.
        If Rights.Etc1 = "F" Then
            btnAdd.Enabled = False
            btnCalculate.Enabled = False

        End If

        FormLoadChk = True
    End Sub

    Private Sub frmCareBatchChartCalculate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()

    End Sub

    Private Sub frmCareBatchChartCalculate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all three buttons and dispatches on the sender's Name. Add only appends
    ''' to the grid, and nothing reaches the database until Calculate is pressed. Calculate reloads
    ''' both lists afterwards so that the saved rows appear in sprList.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As Object, e As EventArgs) Handles btnExit.Click, btnCalculate.Click, btnAdd.Click

        If FormLoadChk = False Then Exit Sub

        Select Case sender.name
            Case btnExit.Name
                Me.Close()

            Case btnCalculate.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                End If

                batchCalculate()
                listLoad()

            Case btnAdd.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                End If

                AddCalculate()

        End Select

    End Sub

    ''' <summary>
    ''' Returns False when no base info exists. In that case the chart, name and sex text boxes are
    ''' already filled, but the period fields and lists are not. The period dates and the billing
    ''' date come from snbR, not from the base info, and Ym is the month of the end date.
    ''' </summary>
    Friend Function firstSetting(snbR As snbRecord, tDate As Date) As Boolean
        Dim nSnYm As String = Strings.Left(snbR.Fymd, 6)

        txtChart.Text = snbR.Chart
        txtSuname.Text = snbR.Suname
        txtSex.Text = snbR.Sex & "/" & snbR.Age

        ' Dates are kept as yyyyMMdd strings, so a value of 20240105 is shown as 2024-01-05.
        txtIbYmd.Text = Format(Val(snbR.Ibymd), "0000-00-00")

        If baseInfoReadFromChart(snbR.itAuto, snbR.Chart, snbR.Ibymd, snbR.Fymd, sinfoR) = False Then
            Msg("입원환자 정보가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        With sinfoR
            .Teymd = teymdSeek(.Chart, .Ibymd, .Suname, .bsCode, .Jumin, .teTime)
            .Sex = sexSeek(.Jumin)
            .Symd = snbR.Fymd
            .Eymd = snbR.Lymd
            .Snymd = snbR.Ymd
            .Age = Val(NaiGaesan(.Symd, .Jumin))

            .Ym = Strings.Left(.Eymd, 6)

            ibwonYuhyungSeek(sinfoR)
        End With

        txtSymd.Text = Format(Val(sinfoR.Symd), "0000-00-00")
        txtEymd.Text = Format(Val(sinfoR.Eymd), "0000-00-00")

        dtpYmd.Value = tDate
        ' The formatted text is converted implicitly to the picker's Date value.
        dtpSymd.Value = Format(Val(sinfoR.Symd), "0000-00-00")
        dtpEymd.Value = Format(Val(sinfoR.Eymd), "0000-00-00")

        listLoad()

        nCaculated = False

        Return True
    End Function
    ''' <summary>
    ''' Both lists use the month from dtpYmd, not sinfoR.Ym, so changing the picker changes which
    ''' rows appear.
    ''' </summary>
    Private Sub listLoad()
        Dim sYm As String = Format(dtpYmd.Value, "yyyyMM")

        chartList(sinfoR.Chart, sYm, sinfoR.itAuto)
        chartMonthList(sinfoR.Chart, sYm, sinfoR.itAuto)

    End Sub

    ''' <summary>
    ''' Lists every batch for this chart and admission key that is neither initial nor dc-flagged,
    ''' up to and including Ym. The newest admission and month come first, and rows within a month
    ''' are ordered by start date. The sheet is cleared first, so an empty result leaves it empty.
    ''' </summary>
    Private Sub chartList(ByVal Chart As String, ByVal Ym As String, ByVal itAuto As Double)
        Dim nRow As Integer
        Dim mySql As String
        Dim rsFd As DataTable
        Dim spd As SheetView

        sprList.Sheets(0).RowCount = 0

        mySql = " SELECT * FROM snbatch "
        mySql = mySql & " WHERE snb_chart = '" & SqlText(Chart) & "' "
        mySql = mySql & " AND snb_itauto = " & itAuto & " "
        mySql = mySql & " AND snb_initial <> '1' "
        ' The text comparison works because the months are fixed-width digit strings, for example
        ' "202312" <= "202401".
        mySql = mySql & " AND snb_ym <= '" & SqlText(Ym) & "' "
        mySql = mySql & " AND snb_dc <> '1' "
        mySql = mySql & " ORDER BY snb_ibymd DESC, snb_ym DESC, snb_fymd ASC "

        rsFd = My_SELECT(myCon, mySql, "care")

        If rsFd.Rows.Count = 0 Then
            rsFd = Nothing
            Exit Sub
        End If

        spd = sprList.Sheets(0)

        spd.RowCount = rsFd.Rows.Count

        For Each r As DataRow In rsFd.Rows
            With snbReadFromRs(r)
                spd.Cells(nRow, spd.Columns("해당월").Index).Value = Format(Val(.Ym), "0000-00")
                spd.Cells(nRow, spd.Columns("입원일자").Index).Value = Format(Val(.Ibymd), "0000-00-00")
                spd.Cells(nRow, spd.Columns("시작일자").Index).Value = Format(Val(.Fymd), "0000-00-00")
                spd.Cells(nRow, spd.Columns("종료일자").Index).Value = Format(Val(.Lymd), "0000-00-00")
                spd.Cells(nRow, spd.Columns("수납종류").Index).Value = baseKindNameSeek(.Kind)
                spd.Cells(nRow, spd.Columns("수납종류").Index).ForeColor = Color.Blue

                ' The unpaid column is the sum of the three remaining balances. With the "#,###"
                ' format, a zero amount shows as a blank cell.
                spd.Cells(nRow, spd.Columns("미납금액(케어)").Index).Value = Format(.careRest + .daiperRest + .etcRest, "#,###")
                spd.Cells(nRow, spd.Columns("간병비(케어)").Index).Value = Format(.careKumak, "#,###")
                spd.Cells(nRow, spd.Columns("기저귀(케어)").Index).Value = Format(.daiperKumak, "#,###")
                spd.Cells(nRow, spd.Columns("기타(케어)").Index).Value = Format(.etcKumak, "#,###")

                ' The record key is stored in the snbAuto column alongside the displayed values.
                spd.Cells(nRow, spd.Columns("snbAuto").Index).Value = .Auto

                nRow += 1
            End With

        Next

        spd = Nothing
        rsFd = Nothing

    End Sub

    ''' <summary>
    ''' Uses the same filter as chartList, but for the exact month only. Each record has its
    ''' discharge date refreshed by teymdSeek before it goes to the parent's snbSpreadAdd.
    ''' oneChartCalculate and spreadTermSeek later read the record back from the Tag of column 0.
    ''' </summary>
    Private Sub chartMonthList(ByVal Chart As String, ByVal Ym As String, ByVal itAuto As Double)
        Dim mySql As String
        Dim rsFd As DataTable
        Dim sr As snbRecord
        Dim nSaup As String
        Dim nWeibgu As String
        Dim nTeymd As String
        Dim nChart As String
        Dim nIbymd As String

        sprListM.Sheets(0).RowCount = 0

        mySql = " SELECT * FROM snbatch "
        mySql = mySql & " WHERE snb_chart = '" & SqlText(Chart) & "' "
        mySql = mySql & " AND snb_itauto = " & itAuto & " "
        mySql = mySql & " AND snb_initial <> '1' "
        mySql = mySql & " AND snb_ym = '" & SqlText(Ym) & "' "
        mySql = mySql & " AND snb_dc <> '1' "
        mySql = mySql & " ORDER BY snb_ibymd DESC, snb_ym DESC, snb_fymd ASC "
        rsFd = My_SELECT(myCon, mySql, "care")

        If rsFd.Rows.Count = 0 Then
            rsFd = Nothing
            Exit Sub
        End If

        For Each r As DataRow In rsFd.Rows
            sr = snbReadFromRs(r)

            With sr
                nChart = .Chart
                nIbymd = .Ibymd
                ' These are reset on every row, so each teymdSeek call starts from empty values
                ' rather than the previous row's results.
                nSaup = ""
                nWeibgu = ""
                nTeymd = ""
                .Teymd = teymdSeek(nChart, nIbymd, nSaup, nWeibgu, nTeymd, .teTime)

                frmCareBatchCalculate.snbSpreadAdd(sprListM.Sheets(0), sr, False)
            End With

        Next

        rsFd = Nothing

        ' Trims the row count so that it matches the rows that actually hold data.
        sprListM.Sheets(0).RowCount = sprListM.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

    End Sub

    ''' <summary>
    ''' The recalculation checkbox is read once for the whole run. The buttons stay disabled while
    ''' rows are processed, and DoEvents keeps the progress bar repainting.
    ''' </summary>
    Private Sub batchCalculate()
        Dim reCalculate As Boolean
        Dim nRow As Integer
        Dim sYm As String
        Dim spd As SheetView

        reCalculate = ChkReCalculate.Checked

        sYm = Format(dtpYmd.Value, "yyyyMM")

        EnabledControls(False)
        bar.Value = 0

        spd = sprListM.Sheets(0)

        For nRow = 0 To spd.RowCount - 1
            Application.DoEvents()
            oneChartCalculate(nRow, reCalculate)
            ' For example, with 4 rows, finishing row index 1 gives (2 / 4) * 100 = 50%.
            bar.Value = ((nRow + 1) / spd.RowCount) * 100
            bar.Text = bar.Value & "%"
        Next

        spd = Nothing

        EnabledControls(True)

        nCaculated = True

        Msg("계산이 완료되었습니다.!!", MessageBoxButtons.OK, 1, "")

    End Sub

    Private Sub EnabledControls(ByVal bool As Boolean)

        bar.Value = 0
        bar.Text = ""
        ' The progress bar is shown only while the buttons are disabled.
        bar.Visible = IIf(bool = True, False, True)

        btnAdd.Enabled = bool
        btnCalculate.Enabled = bool
        btnExit.Enabled = bool

    End Sub

    ''' <summary>
    ''' Rows without an snbRecord in the Tag of column 0 are skipped. An already saved row (Auto
    ''' other than 0) is skipped unless reCalculate is on, in which case it is removed and then
    ''' added again. The check value in column 0 decides whether a row is saved at all.
    ''' </summary>
    Private Sub oneChartCalculate(ByVal Row As Integer, ByVal reCalculate As Boolean)
        Dim a As Object
        Dim snbR As snbRecord

        If TypeOf sprListM.Sheets(0).Cells(Row, 0).Tag Is snbRecord Then
            a = sprListM.Sheets(0).Cells(Row, 0).Tag
            If a Is Nothing Then
                snbR = New snbRecord
            Else
                snbR = DirectCast(a, snbRecord)
            End If
        Else
            Exit Sub
        End If

        If snbR.Auto <> 0 And reCalculate = False Then Exit Sub

        snbR.Checked = sprListM.Sheets(0).Cells(Row, 0).Value

        If snbR.Checked = True Then
            If snbR.Auto <> 0 And reCalculate = True Then snbTableRemove(pUsrR.ID, snbR, False)

            If snbR.Ilsu = 0 Then
                ' The day count is inclusive, so a period from 20240101 to 20240110 gives 9 + 1 =
                ' 10 days.
                snbR.Ilsu = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
            End If

            snbTableAdd(snbR, pUsrR)

        End If

    End Sub

    ''' <summary>
    ''' Validates the picked range, derives the billing date and appends one unsaved row. Base info
    ''' is read for the start date, so the rates and kind can differ from sinfoR's. All comparisons
    ''' are plain string comparisons on yyyyMMdd text.
    ''' </summary>
    Private Sub AddCalculate()

        Dim sSymd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim sEymd As String = Format(dtpEymd.Value, "yyyyMMdd")

        If sSymd > sEymd Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim nSinfoR As New snBaseInfoRecord(True)

        Dim nYm As String = Strings.Left(sinfoR.Eymd, 6)

        Dim nLastDay As Integer = DateTime.DaysInMonth(Val(Strings.Left(nYm, 4)), Val(Mid(nYm, 5, 2)))

        If baseInfoReadFromChart(sinfoR.itAuto, sinfoR.Chart, sinfoR.Ibymd, sSymd, nSinfoR) = False Then
            Msg("해당기간에 등록된 환자기본정보가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If sSymd < Trim(nSinfoR.Ibymd) Then
            Msg("시작일자가 입원일자보다 작습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With nSinfoR
            .Teymd = teymdSeek(.Chart, .Ibymd, .Suname, .bsCode, .Jumin, .teTime)
            .Sex = sexSeek(.Jumin)
            .Symd = sSymd
            .Eymd = sEymd

            ' The end date is clamped to the discharge date, and the start date to the admission
            ' date.
            If Trim(.Teymd) <> "" And Trim(.Eymd) > Trim(.Teymd) Then
                .Eymd = .Teymd
            End If

            If Trim(.Symd) < Trim(.Ibymd) Then
                .Symd = .Ibymd
            End If

            .Age = Val(NaiGaesan(.Symd, .Jumin))

            ' The billing day is clamped to the last day of sinfoR's end month. For example, with
            ' nYm 202402 and snDay 31 this gives 20240229; no padding is needed because a last day
            ' is never below 28.
            If Val(.snDay) > nLastDay Then
                .Snymd = nYm & nLastDay
            Else
                .Snymd = nYm & Format(Val(.snDay), "00")
            End If

            ' When snDay falls before calDay, the billing date moves one month later, so 20240205
            ' becomes 20240305.
            If Val(.snDay) < Val(.calDay) Then
                .Snymd = Format(DateAdd("m", 1, Format(Val(.Snymd), "0000-00-00")), "yyyyMMdd")
            End If

            If Trim(.Teymd) <> "" Then
                If Trim(.Teymd) < Trim(.Snymd) Then .Snymd = .Teymd
            End If

            .Ym = Strings.Left(.Eymd, 6)

            ibwonYuhyungSeek(nSinfoR)
        End With

        ' The local end date is clamped too, because the checks below and the record built later
        ' use sEymd.
        If Trim(nSinfoR.Teymd) <> "" Then
            If Trim(sEymd) > Trim(nSinfoR.Teymd) Then sEymd = nSinfoR.Teymd
        End If

        ' The range must lie inside sinfoR's registered period, and its end month may not pass
        ' sinfoR.Ym; later months must be entered after moving the working date.
        If Trim(sSymd) < Trim(sinfoR.Symd) Then
            Msg("시작일자가 등록시작일자보다 작습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Strings.Left(sEymd, 6) > Trim(sinfoR.Ym) Then
            Msg(Format(Val(Strings.Left(sEymd, 6)), "0000년 00월") & " 자료는 해당일자를 이동하셔서 작업하셔야 합니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(sEymd) > Trim(sinfoR.Eymd) Then
            Msg("종료일자가 등록종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim nIndex As String = Strings.Left(cmbIndex.Text, 1)
        If Trim(nIndex) <> "2" Then nIndex = "1"

        ' Rejects any range that overlaps an active saved batch of the same admission.
        If snbTermSeek(nSinfoR.itAuto, nSinfoR.Chart, nSinfoR.Ibymd, sSymd, sEymd, nIndex) = True Then
            Msg("입력한 기간( " & Format(Val(sSymd), "0000-00-00") & "~" & Format(Val(sEymd), "0000-00-00") & " )에 등록된 기간이 존재합니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' spreadTermSeek checks only when nIndex is not 2, so a range with nIndex 2 is never
        ' blocked by rows already in the grid.
        If sprListM.Sheets(0).RowCount > 0 Then
            If spreadTermSeek(sSymd, sEymd, nIndex) = True Then
                Msg("입력한 기간( " & Format(Val(sSymd), "0000-00-00") & "~" & Format(Val(sEymd), "0000-00-00") & " )은 이미 중복 입력되어 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End If

        Dim nSnbR As snbRecord = snbDataMake(nSinfoR, sSymd, sEymd, sinfoR.Eymd, nIndex)

        frmCareBatchCalculate.snbSpreadAdd(sprListM.Sheets(0), nSnbR, False)

        sprListM.Sheets(0).RowCount = sprListM.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

    End Sub

    ''' <summary>
    ''' Escapes text for embedding inside a quoted MySQL literal, with Nothing becoming "". Numeric
    ''' keys such as itAuto are concatenated without it.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Two inclusive ranges overlap when each one starts no later than the other ends. For example,
    ''' an existing 0101–0115 and a new 0110–0120 match, because 0101 &lt;= 0120 and 0115 &gt;=
    ''' 0110.
    ''' </summary>
    Friend Shared Function snbTermSeek(ByVal itAuto As Double, ByVal Chart As String, ByVal Ibymd As String, ByVal Symd As String, ByVal Eymd As String, ByVal nIndex As String) As Boolean
        Dim mySql As String
        Dim snbTerm As DataTable

        mySql = " SELECT 1 FROM snbatch "
        mySql = mySql & " WHERE snb_itauto = " & itAuto & " "
        mySql = mySql & " AND snb_chart = '" & SqlText(Chart) & "' "
        mySql = mySql & " AND snb_ibymd = '" & SqlText(Ibymd) & "' "
        mySql = mySql & " AND snb_initial <> '1' "
        mySql = mySql & " AND ( snb_fymd <= '" & SqlText(Eymd) & "' AND snb_lymd >= '" & SqlText(Symd) & "' ) "
        mySql = mySql & " AND snb_dc <> '1' "

        snbTerm = My_SELECT(myCon, mySql, "care")

        If snbTerm.Rows.Count = 0 Then
            snbTermSeek = False
        Else
            snbTermSeek = True
        End If

    End Function

    ''' <summary>
    ''' Uses the same inclusive overlap rule against grid rows that have both dates set, checked or
    ''' not, and stops at the first overlap found.
    ''' </summary>
    Private Function spreadTermSeek(sSymd As String, sEymd As String, nIndex As String) As Boolean
        Dim snbR As snbRecord
        Dim lRow As Integer
        Dim a As Object

        spreadTermSeek = False

        With sprListM.Sheets(0)

            For lRow = 0 To .RowCount - 1
                If TypeOf .Cells(lRow, 0).Tag Is snbRecord Then
                    a = .Cells(lRow, 0).Tag
                    If a Is Nothing Then
                        snbR = New snbRecord
                    Else
                        snbR = DirectCast(a, snbRecord)
                    End If
                Else
                    Continue For
                End If

                If Trim(snbR.Fymd) <> "" And Trim(snbR.Lymd) <> "" Then
                    If Val(nIndex) <> 2 Then
                        If Trim(snbR.Fymd) <= Trim(sEymd) And Trim(snbR.Lymd) >= Trim(sSymd) Then
                            spreadTermSeek = True
                            Exit For
                        End If
                    End If
                End If

            Next

        End With

    End Function

    ''' <summary>
    ''' Copies the identifying and rate fields from the base info. The billing date is the base
    ''' info's Snymd when the period ends at the registration end, and the period's end date
    ''' otherwise. Jinchal is looked up again for the start date, replacing the copied value.
    ''' </summary>
    Friend Overloads Shared Function snbDataMake(osinfoR As snBaseInfoRecord, Symd As String, Eymd As String, sinfoEymd As String, nIndex As Integer) As snbRecord
        Dim snbR As New snbRecord(True)
        Dim iDay As Integer
        Dim nLastDay As Integer

        With snbR
            .itAuto = osinfoR.itAuto
            .Saup = osinfoR.Saup
            .Weibgu = osinfoR.Weibgu
            .Chart = osinfoR.Chart
            .Yuhyung = osinfoR.Yuhyung
            .Jinchal = osinfoR.Jinchal
            If Trim(sinfoEymd) = Trim(Eymd) Then
                .Ymd = osinfoR.Snymd
            Else
                .Ymd = Eymd
            End If
            .Ibymd = osinfoR.Ibymd
            .Ym = Strings.Left(osinfoR.Eymd, 6)
            .Fymd = Symd
            .Lymd = Eymd
            .Suname = osinfoR.Suname
            .Sex = osinfoR.Sex
            .Age = osinfoR.Age
            .bsCode = osinfoR.bsCode
            .Kind = osinfoR.Kind
            .calMethod = osinfoR.calMethod
            .calDay = osinfoR.calDay
            .snDay = osinfoR.snDay
            .Teymd = osinfoR.Teymd

            .Jinchal = ibwonJinchalSeek(.itAuto, .Chart, .Ibymd, .Fymd, .bsCode)

            iDay = DateDiff("d", Format(Val(.Fymd), "0000-00-00"), Format(Val(.Lymd), "0000-00-00")) + 1
            ' The month length comes from the start month and is capped at 30. A shorter period,
            ' or Etc1 = "1", is charged days × daily rate; otherwise the monthly amounts apply.
            ' For example, January gives 30, so a 15-day period costs 15 daily rates while
            ' 0101–0130 costs one month. February 2024 gives 29, so the full month also takes the
            ' monthly amounts.
            nLastDay = DateTime.DaysInMonth(Val(Strings.Left(.Fymd, 4)), Val(Mid(.Fymd, 5, 2)))
            If nLastDay > 30 Then nLastDay = 30

            If iDay < nLastDay Or osinfoR.Etc1 = "1" Then
                .careKumak = iDay * osinfoR.careDayKumak
                .daiperKumak = iDay * osinfoR.daiperDayKumak
                .etcKumak = iDay * osinfoR.etcDayKumak
            Else
                .careKumak = osinfoR.careKumak
                .daiperKumak = osinfoR.daiperKumak
                .etcKumak = osinfoR.etcKumak
            End If

            .baseCareKumak = osinfoR.careKumak
            .baseCareDayKumak = osinfoR.careDayKumak
            .baseDaiperKumak = osinfoR.daiperKumak
            .baseDaiperDayKumak = osinfoR.daiperDayKumak
            .baseEtcKumak = osinfoR.etcKumak
            .baseEtcDayKumak = osinfoR.etcDayKumak


            .guardianName = osinfoR.guardianName
            .guardianTel = osinfoR.guardianTel
            .guardianName2 = osinfoR.guardianName2
            .guardianTel2 = osinfoR.guardianTel2

            ' The discount percentages are copied, but the amounts computed here do not use them.
            .dcCarePer = osinfoR.dcCarePer
            .dcDaiperPer = osinfoR.dcDaiperPer
            .dcEtcPer = osinfoR.dcEtcPer

            .careTotal = .careKumak + .daiperKumak + .etcKumak

            ' A new record starts fully unpaid: each balance equals its charge, and careTotal is
            ' the sum of the three charges.
            .careRest = .careKumak
            .daiperRest = .daiperKumak
            .etcRest = .etcKumak
        End With

        snbDataMake = snbR

    End Function


End Class
