' Fills the care-billing form's FarPoint grids and its header and patient fields. ibwonList builds
' one of three SQL queries from the date picker, the section combo and the active sprList sheet.
' It keeps one snbRecord per row in the row's first-cell Tag and adds unpaid totals looked up per
' chart. snBatchReadFromItCare loads one patient's open snbatch rows into sprBatch and filters
' them by the VenCode field, which ibwonList sets from the vendor combo. chartClear and
' scRecordClear reset patient inputs and the shared _chartInfo record, and MenuCaption composes
' the window title.
Imports System.Windows.Forms
Imports cspModCommon.modCommon
Imports galriVan.modCareMain
Imports galriVan.modCareList
Imports FarPoint.Win.Spread
Imports galriVan.modCareBilService
Imports galriVan.modCareBiseMisu
Imports MySql.Data.MySqlClient


Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "ibwonList - 메세지"
    ''' <summary>
    ''' Rebuilds the active sprList sheet for the selected date and section; if the vendor combo is
    ''' blank it returns before any rows are cleared.
    ''' </summary>
    Private Sub ibwonList()
        Dim dR As DataRow
        Dim w1 As String
        Dim sYmd As String
        Dim ibwonSection As String = ""
        Dim chLoc As Integer

        ' Dates are kept as yyyyMMdd text, so the string comparisons in the SQL below order the
        ' same way as the dates.
        sYmd = Format$(dtiYmd.Value, "yyyyMMdd")

        ' Only the first character of the combo text counts, so "3 …" gives "3".
        ibwonSection = Trim$(Strings.Left(cmbSection.Text, 1))

        ' Any value outside 1–5 falls back to "0", the daily view; a non-digit gives Val 0 and
        ' also lands here.
        If Val(ibwonSection) < 1 Or Val(ibwonSection) > 5 Then ibwonSection = "0"

        ' VenCode is a form-level field that snBatchReadFromItCare later reads for its vendor
        ' filter.
        VenCode = Strings.Left(Trim$(cmbVender.Text), 4)

        If VenCode = "" Then
            Msg("거래처의 정보가 정확하지 않습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The sheet index decides the care-check filter below: sheet 0 lists open items, other
        ' sheets list items checked as "2".
        chLoc = sprList.ActiveSheetIndex

        With sprList.Sheets(chLoc)
            .RowCount = 0

            ' The Tag and the header text are swapped together, so the name lookups used when
            ' filling rows put the discharge date in column 4 for section 2 and the admission date
            ' there otherwise.
            If ibwonSection = "2" Then
                .Columns(4).Tag = "퇴원일자"
                .ColumnHeader.Cells(0, 4).Value = "퇴원일자"
                .Columns(6).Tag = "입원일자"
                .ColumnHeader.Cells(0, 6).Value = "입원일자"
            Else
                .Columns(4).Tag = "입원일자"
                .ColumnHeader.Cells(0, 4).Value = "입원일자"
                .Columns(6).Tag = "퇴원일자"
                .ColumnHeader.Cells(0, 6).Value = "퇴원일자"
            End If
        End With


        '모든 입원환자는 입원일/퇴원일에서 선택함
        '0 = (변경됨)입원&퇴원, 1 = 입원, 2 = 퇴원, 3 = 재원환자 (-200316)
        If ibwonSection = "4" Then
            ' Section 4 reads it/ich directly instead of snbatch. It lists patients admitted by
            ' the date whose ich period covers the date, and grouping keeps one row per admission.
            w1 = " SELECT it_teymd, it_auto AS itauto, ch_saup AS saup, it_chart AS chart, ch_yuhyung AS yuhyung, it_jinchal AS jinchal, it_ibymd AS ibymd, it_suname AS suname, it_bscode AS bscode, ch_etc2 AS jongbl, it_sex, it_birthday, it_enctype FROM cs2002.it, cs2002.ich "

            w1 = w1 & " WHERE it_auto = ch_itauto "

            w1 = w1 & " AND it_ibymd <= '" & sYmd & "' "
            w1 = w1 & " AND ch_startymd <= '" & sYmd & "' "
            ' A blank ch_endymd is treated as an open-ended period.
            w1 = w1 & " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & sYmd & "' )) "
            w1 = w1 & " AND ch_jabo < '1' "

            w1 = w1 & " GROUP BY it_auto, it_chart, it_ibymd "
            w1 = w1 & " ORDER BY it_chart ASC, it_ibymd ASC, ch_startymd DESC "
        ElseIf ibwonSection = "5" Then
            ' Section 5 lists only patients whose discharge date equals the chosen date.
            w1 = " SELECT it_teymd, it_auto AS itauto, ch_saup AS saup, it_chart AS chart, ch_yuhyung AS yuhyung, it_jinchal AS jinchal, it_ibymd AS ibymd, it_suname AS suname, it_bscode AS bscode, ch_etc2 AS jongbl, it_sex, it_birthday, it_enctype FROM cs2002.it, cs2002.ich "

            w1 = w1 & " WHERE it_auto = ch_itauto "

            w1 = w1 & " AND it_teymd = '" & sYmd & "' "

            w1 = w1 & " GROUP BY it_auto, it_chart, it_ibymd "
            w1 = w1 & " ORDER BY it_chart ASC, it_ibymd ASC, ch_startymd DESC "
        Else
            Dim sYmd1 As String
            Dim sYmd2 As String

            ' First day of the chosen month, formed from the yyyyMM prefix.
            sYmd1 = Strings.Left(sYmd, 6) & "01"
            ' Last day of the month. For a February in a non-leap year, yyyy02dd gives yyyy0228;
            ' DaysInMonth is always 28–31, so no zero padding is needed.
            sYmd2 = Strings.Left(sYmd, 6) & System.DateTime.DaysInMonth(CInt(Val(Strings.Left(sYmd, 4))), CInt(Val(Mid$(sYmd, 5, 2))))


            w1 = " SELECT it_teymd, snb_itauto AS itauto, snb_carecheck AS snbcheck, snb_saup AS saup, snb_weibgu AS weibgu, snb_chart AS chart, snb_yuhyung AS yuhyung, snb_jinchal AS jinchal, snb_ibymd AS ibymd, snb_suname AS suname, snb_sex AS sex, snb_age AS age, snb_bscode AS bscode, snb_jongbl AS jongbl FROM cs2002.it, care.snbatch "

            w1 = w1 & " WHERE it_auto = snb_itauto "

            ' Open items are those with care check 0 or 1 and at least one nonzero remaining
            ' amount among care, diaper and other.
            If chLoc = 0 Then
                w1 = w1 & " AND snb_carecheck IN ('0', '1') "
                w1 = w1 & " AND ( snb_carerest <> 0 OR snb_daiperrest <> 0 OR snb_etcrest <> 0 ) "
            Else
                w1 = w1 & " AND snb_carecheck = '2' "
            End If

            ' The discharge section filters only on it_gubun and applies no date range.
            If ibwonSection = "2" Then
                w1 = w1 & " AND it_gubun = '2' "
            Else
                Select Case ibwonSection
                    ' Monthly view: admitted by month end, with a scheduled date inside the month.
                    Case "1"
                        w1 = w1 & " AND snb_ibymd <= '" & sYmd2 & "' "
                        w1 = w1 & " AND snb_ymd >= '" & sYmd1 & "' "
                        w1 = w1 & " AND snb_ymd <= '" & sYmd2 & "' "
                    ' Inpatient view: admitted on or before the chosen date; the scheduled date is
                    ' not checked.
                    Case "3"
                        w1 = w1 & " AND snb_ibymd <= '" & sYmd & "' "
                    ' Default daily view: admitted by month end, with a scheduled date equal to
                    ' the chosen date.
                    Case Else
                        w1 = w1 & " AND snb_ibymd <= '" & sYmd2 & "' "
                        w1 = w1 & " AND snb_ymd = '" & sYmd & "' "
                End Select
            End If

            ' When TabIndex is 1, rows flagged snb_initial '1' are dropped, except in the
            ' discharge section.
            If ibwonSection <> "2" And ibwonSection <> "4" And TabIndex = 1 Then
                w1 = w1 & " AND snb_initial <> '1' "
            End If

            w1 = w1 & " AND snb_dc <> '1' "

            ' Grouping collapses several batch rows of the same admission into one list row.
            w1 = w1 & " GROUP BY snb_itauto, snb_chart, snb_ibymd"

            If ibwonSection = "2" Then
                ' The discharge list shows the latest discharge first.
                w1 = w1 & " ORDER BY it_teymd DESC, snb_chart ASC, snb_ibymd ASC, snb_ymd ASC "
            Else
                w1 = w1 & " ORDER BY snb_chart ASC, snb_ibymd ASC, snb_ymd ASC "
            End If
        End If


        Dim dR2 As DataTable

        dR2 = My_SELECT(myCon, w1, "")

        ' When nothing matches, the sheet stays empty because its rows were cleared above.
        If dR2.Rows.Count = 0 Then Exit Sub


        Dim fpSheet As SheetView

        fpSheet = sprList.ActiveSheet

        ' Clearing before setting the new count drops the old row styles and Tags along with the
        ' old values.
        fpSheet.RowCount = 0

        fpSheet.RowCount = dR2.Rows.Count

        Dim x As Integer

        x = 0
        For Each dR In dR2.Rows
            ' A new record is made for each row because its reference is kept in that row's Tag.
            Dim w3R As New galriVan.modCareList.snbRecord(True)            '환자 
            Dim careKumak As Decimal
            Dim daiperKumak As Decimal


            Select Case Trim$(ibwonSection)

                Case "4", "5"
                    ' Sections 4 and 5 have no snbatch columns, so Weibgu is fixed to "1" and
                    ' Jinchal and Age are derived rather than read.
                    w3R.itAuto = CDbl(dR("itAuto"))
                    w3R.Saup = Trim$(dR("Saup") & "")
                    w3R.Weibgu = "1"
                    w3R.Chart = Trim$(dR("Chart") & "")
                    w3R.Yuhyung = Trim$(dR("Yuhyung") & "")
                    w3R.Ibymd = Trim$(dR("Ibymd") & "")
                    w3R.Suname = Trim$(dR("Suname") & "")
                    w3R.Jinchal = ibwonJinchalSeek(w3R.itAuto, w3R.Chart, w3R.Ibymd, sYmd, w3R.bsCode)
                    w3R.Sex = Trim$(dR("it_sex") & "")
                    ' Age is the leading three characters of AgeCalculate's text, turned into a
                    ' number with Val.
                    w3R.Age = Val(Strings.Left(AgeCalculate(sYmd, Trim$(dR("it_birthday") & "")), 3))
                    w3R.Jongbl = Trim$(dR("Jongbl") & "")
                    w3R.bsCode = Trim$(dR("bsCode") & "")
                Case Else
                    w3R.itAuto = CDbl(dR("itAuto"))
                    w3R.careCheck = Trim$(dR("snbCheck") & "")
                    w3R.Saup = Trim$(dR("Saup") & "")
                    w3R.Weibgu = Trim$(dR("Weibgu") & "")
                    w3R.Chart = Trim$(dR("Chart") & "")
                    w3R.Yuhyung = Trim$(dR("Yuhyung") & "")
                    w3R.Jinchal = Trim$(dR("Jinchal") & "")
                    w3R.Ibymd = Trim$(dR("Ibymd") & "")
                    w3R.Suname = Trim$(dR("Suname") & "")
                    w3R.Sex = Trim$(dR("Sex") & "")
                    w3R.Age = Trim$(dR("Age") & "")
                    w3R.bsCode = Trim$(dR("bsCode") & "")
                    w3R.Jongbl = Trim$(dR("Jongbl") & "")
            End Select

            ' All three queries select it_teymd, so every section sets the discharge date here.
            w3R.Teymd = Trim$(dR("it_teymd") & "")

            '병실 에서 "/" 제거
            w3R.bsCode = Replace(w3R.bsCode, "/", "")


            With fpSheet
                '행
                .Cells(x, 0).Tag = w3R

                .Cells(x, .Columns("차트번호").Index).Value = w3R.Chart
                .Cells(x, .Columns("수진자명").Index).Value = w3R.Suname
                .Cells(x, .Columns("성").Index).Value = w3R.Sex
                .Cells(x, .Columns("나이").Index).Value = w3R.Age

                ' Val turns the eight-digit text into a number and the mask adds dashes between
                ' year, month and day; a blank value would show as 0000-00-00.
                .Cells(x, .Columns("입원일자").Index).Value = Format$(Val(w3R.Ibymd), "0000-00-00")
                ' The discharge date is checked for blank first, so patients not yet discharged
                ' get an empty cell instead of zeros.
                .Cells(x, .Columns("퇴원일자").Index).Value = IIf(w3R.Teymd = "", "", Format$(Val(w3R.Teymd), "0000-00-00"))
                .Cells(x, .Columns("병실").Index).Value = BscodeStr(w3R.bsCode)

                ' These variables are declared inside the loop, but VB keeps their values between
                ' iterations. Resetting them stops one chart's totals from carrying into the next.
                careKumak = 0
                daiperKumak = 0
                Call restKumakSeek(w3R.Chart, careKumak, "", 0, False, 0, 0, "")
                Call restKumakSeekAll(w3R.Chart, daiperKumak, "", 0, False, 0, 0, "")
                .Cells(x, .Columns("케어미납금").Index).Value = Format$(careKumak, "#,##0")
                .Cells(x, .Columns("전체미납금").Index).Value = Format$(daiperKumak, "#,##0")

                ' Today is compared as yyyyMMdd text. The rules run in order and the later ones
                ' win, so a discharge today or in the future overrides the admission-today color.
                If w3R.Ibymd = Format(Today, "yyyyMMdd") Then .Rows(x).BackColor = Color.FromArgb(135, 214, 153)
                ' A discharge today replaces the admission-today colour set on the line above.
                If w3R.Teymd = Format(Today, "yyyyMMdd") Then .Rows(x).BackColor = Color.FromArgb(223, 202, 145)
                ' A blank Teymd is excluded first; any later yyyyMMdd sorts above today's text.
                If w3R.Teymd <> "" And w3R.Teymd > Format(Today, "yyyyMMdd") Then .Rows(x).BackColor = Color.FromArgb(252, 232, 184)
                ' The care check colours the whole row's text: "2" red, "1" blue, and other values
                ' keep the default colour.
                Select Case Trim$(w3R.careCheck)
                    Case "2"
                        .Cells(x, 0, x, .ColumnCount - 1).ForeColor = Color.Red
                    Case "1"
                        .Cells(x, 0, x, .ColumnCount - 1).ForeColor = Color.Blue
                End Select

            End With
            ' x follows the DataTable row order, which matches the RowCount set above.
            x = x + 1
        Next
    End Sub
#End Region

    '*********************************************************************************
    '프로그램 버젼 정보
    '*********************************************************************************
    Private Sub MenuCaption()
        ' The user part is added only when a user ID is set.
        Dim w As String = ""
        ' The version comes from EvraVo.exe in the startup folder. GetVersionInfo throws if
        ' that file is not there.
        Dim w1 As String = System.Diagnostics.FileVersionInfo.GetVersionInfo(Application.StartupPath & "\EvraVo.exe").FileVersion
        ' The vendor name is appended at the end of the title.
        Dim mainVen As String = MainVender()

        If Trim$(mUsrR.ID) <> "" Then w = "【 사용자 : " & userNameSeekCare(mUsrR.ID) & "(" & mUsrR.ID & ") 】"

        Me.Text = "EvraVo " & w & "【 서버-" & WSREC.UserDir & " 컴퓨터이름-" & COMNAME & "(" & COMIP & ") 】 Ver. " & w1 & "  - " & mainVen
    End Sub
    '*********************************************************************************
    '거래처 정보
    '*********************************************************************************
    Private Function MainVender() As String
        Dim dR As DataTable
        Dim w As String

        ' The main vendor name is stored in the setup row keyed by kwamok '00' and no '001'.
        w = " SELECT su_value FROM setup WHERE su_kwamok = '00' AND su_no = '001' "

        dR = My_SELECT(myCon, w, WSREC.DBDir)

        ' Only the first returned row is read; if that setup row is missing, Rows(0) throws.
        MainVender = Trim$(dR.Rows(0)("su_value") & "")
    End Function
    '*********************************************************************************
    '환자변경시 클리어
    '*********************************************************************************
    Private Sub chartClear()
        Dim k As Integer

        txtChart.Text = ""
        txtSuname.Text = ""
        txtSexNai.Text = ""
        txtIbYmd.Text = ""
        txtBscode.Text = ""
        txtItChamgo.Text = ""
        dtiSnYmd.Value = Now
        txtAdvanceKumak.Text = ""
        txtCareRest.Text = ""
        txtBaseChamgo.Text = ""
        chkAdvanceMinusCare.Checked = False
        txtBigo.Text = ""

        ' The three amount text-box arrays are cleared at indexes 0 to 3.
        For k = 0 To 3
            txtCareKumak(k).Text = ""
            txtDaiperKumak(k).Text = ""
            txtEtcKumak(k).Text = ""
        Next

        sprBatch.Sheets(0).RowCount = 0

        cmbVender.Text = ""

        ' _chartInfo is replaced rather than field-cleared, so it also gets the defaults set in
        ' scRecordClear.
        Call scRecordClear(_chartInfo)

        cmbBank.Items.Clear()

        dtiBankDate.Value = Now
        txtPerson.Text = ""
        txtBankKumak.Text = ""
    End Sub
    ''' <summary>
    ''' Because oscR is ByRef, the caller's variable receives the new record.
    ''' </summary>
    Private Sub scRecordClear(ByRef oscR As snChartInfoRecord)
        oscR = New snChartInfoRecord

        ' These defaults match the values juminSeek writes into the same-named outputs.
        oscR.cashYongGubun = "0"
        oscR.sPinYn = "1"
    End Sub
    '*********************************************************************************
    '주민번호 - 인증서관리
    '*********************************************************************************
    Private Function juminSeek(ByVal Chart As String, Optional ByRef checkNO As String = "", _
                               Optional ByRef cashYongGubun As String = "", _
                               Optional ByRef sPinYn As String = "") As String
        Dim s As String
        Dim dR As DataTable

        ' The ByRef outputs are reset before the query, so callers see the defaults even when no
        ' wj row exists.
        checkNO = ""
        ' The numbers 0 and 1 are converted implicitly to the strings "0" and "1".
        cashYongGubun = 0
        sPinYn = 1

        s = " SELECT " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_etc9, wj_etc10, wj_enctype FROM wj "
        ' EscapeString keeps quotes in the chart number from ending the SQL literal.
        s = s & " WHERE wj_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "

        dR = My_SELECT(myCon, s, WSREC.DBDir)

        ' An unknown chart returns an empty string.
        If dR.Rows.Count = 0 Then
            dR = Nothing
            Return ""
        End If

        ' The stored value is decrypted with the row's own wj_enctype, so rows stored with
        ' different encodings can be read side by side.
        Dim w As String = DecryptValue(Trim$(dR.Rows(0)("wj_jumin") & ""), Trim$(dR.Rows(0)("wj_enctype") & ""))

        dR = Nothing

        juminSeek = w
    End Function

    ''' <summary>
    ''' Loads one patient's open batch rows into sheet 0 of sprBatch; rows whose itAuto differs from
    ''' the argument are shaded so they can be told apart.
    ''' </summary>
    Private Sub snBatchReadFromItCare(itAuto As Double, Chart As String)
        Dim w1 As String
        Dim w4R As modCareList.snbRecord

        Dim ibwonSection As String
        Dim x As Integer

        ' Unlike ibwonList, the section character is used here without range checking.
        ibwonSection = Strings.Left(Trim$(cmbSection.Text), 1)

        w1 = " SELECT * FROM snbatch "


        '재원환자 조회 (미수금관련)
        If ibwonSection = "4" Then
            ' Section 4 matches on the chart alone, so batch rows from the patient's other
            ' admissions are also returned.
            w1 = w1 & " WHERE snb_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
        Else
            w1 = w1 & " WHERE snb_itauto = " & itAuto & " "
            w1 = w1 & " AND snb_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
        End If

        w1 = w1 & " AND snb_carecheck IN ( '0', '1' ) "
        w1 = w1 & " AND ( snb_carerest <> 0 OR snb_daiperrest <> 0 OR snb_etcrest <> 0 ) "

        ' The vendor filter is skipped for a blank code or "0000"; with ChkUnKonwnVal set, rows
        ' with vendor '9999' are also included.
        If VenCode <> "" And VenCode <> "0000" Then
            If ChkUnKonwnVal = True Then
                w1 = w1 & " AND snb_vender in ( '" & MySqlHelper.EscapeString(VenCode) & "', '9999' ) "
            Else
                w1 = w1 & " AND snb_vender = '" & MySqlHelper.EscapeString(VenCode) & "' "
            End If
        End If

        w1 = w1 & " AND snb_dc <> '1' "

        ' The newest scheduled date comes first, with ties broken by the newest start date.
        w1 = w1 & " ORDER BY snb_ymd DESC, snb_fymd DESC "

        Dim dR As DataTable

        ' This query names snbatch without a schema and passes "care" as the database.
        dR = My_SELECT(myCon, w1, "care")

        With sprBatch.Sheets(0)
            .RowCount = 0

            ' With no rows, the sheet is left empty after the reset above.
            If dR.Rows.Count = 0 Then

            Else

                .RowCount = dR.Rows.Count

                x = 0
                For Each dr1 As DataRow In dR.Rows
                    ' snbReadFromRs maps the DataRow onto a snbRecord, which is then kept in the
                    ' row's first-cell Tag.
                    w4R = snbReadFromRs(dr1)

                    .Cells(x, 0).Tag = w4R


                    .Cells(x, .Columns("미납(간병비)").Index).Value = Format$(w4R.careRest, "#,##0")
                    .Cells(x, .Columns("선할인(간병비)").Index).Value = Format$(w4R.dcCareKumak, "#,##0")
                    ' The receipt-difference column starts equal to the unpaid amount.
                    .Cells(x, .Columns("수납차액(간병비)").Index).Value = Format$(w4R.careRest, "#,##0")

                    .Cells(x, .Columns("미납(기저귀)").Index).Value = Format$(w4R.daiperRest, "#,##0")
                    .Cells(x, .Columns("선할인(기저귀)").Index).Value = Format$(w4R.dcDaiperKumak, "#,##0")
                    .Cells(x, .Columns("수납차액(기저귀)").Index).Value = Format$(w4R.daiperRest, "#,##0")

                    .Cells(x, .Columns("미납(기타)").Index).Value = Format$(w4R.etcRest, "#,##0")
                    .Cells(x, .Columns("선할인(기타)").Index).Value = Format$(w4R.dcEtcKumak, "#,##0")
                    .Cells(x, .Columns("수납차액(기타)").Index).Value = Format$(w4R.etcRest, "#,##0")

                    .Cells(x, .Columns("시작일자").Index).Value = Format$(Val(w4R.Fymd), "0000-00-00")
                    .Cells(x, .Columns("종료일자").Index).Value = Format$(Val(w4R.Lymd), "0000-00-00")
                    .Cells(x, .Columns("수납종류").Index).Value = w4R.Kind & " " & baseKindNameSeek(w4R.Kind)
                    .Cells(x, .Columns("수납예정일자").Index).Value = Format$(Val(w4R.Ymd), "0000-00-00")

                    .Cells(x, .Columns("사업").Index).Value = w4R.Saup
                    .Cells(x, .Columns("외/입").Index).Value = w4R.Weibgu
                    .Cells(x, .Columns("유형").Index).Value = w4R.Yuhyung
                    .Cells(x, .Columns("진찰").Index).Value = w4R.Jinchal
                    .Cells(x, .Columns("snbAuto").Index).Value = w4R.Auto
                    ' The admission date is shown as stored text, without the dashes used in the
                    ' patient list.
                    .Cells(x, .Columns("입원일자").Index).Value = w4R.Ibymd

                    Dim bshb As DataTable = Nothing

                    ' bshb starts as Nothing, and whatever SelBsh leaves in it is kept in the room
                    ' cell's Tag.
                    .Cells(x, .Columns("병실").Index).Value = BscodeStr(SelBsh(Trim$(w4R.itAuto & ""), w4R.Fymd, w4R.Lymd, bshb))
                    .Cells(x, .Columns("병실").Index).Tag = bshb

                    .Cells(x, .Columns("거래처").Index).Value = SelectVenNM(w4R.Vender)
                    ' The cell shows the vendor name and keeps the vendor code in its Tag.
                    .Cells(x, .Columns("거래처").Index).Tag = w4R.Vender

                    Select Case Trim$(w4R.careCheck)
                        Case "2"
                            .Cells(x, 0, x, .ColumnCount - 1).ForeColor = Color.Red
                        Case "1"
                            .Cells(x, 0, x, .ColumnCount - 1).ForeColor = Color.Blue
                    End Select

                    '-----------------------------------------------------------------------------------------
                    '이전 수납리스트 선택시 확인 필요
                    If itAuto <> w4R.itAuto Then .Rows(x).BackColor = Color.FromArgb(190, 255, 255)
                    '-----------------------------------------------------------------------------------------

                    x = x + 1
                Next


            End If
        End With

    End Sub

End Class
