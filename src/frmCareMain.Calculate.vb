' Computes, records and prints care charges for the patient selected on the form. SaveOneGaesan
' checks the patient, reads their base-info periods for the month of dtiYmd through
' snBaseInfoDataRead, and passes each period to OneCalculate, which inserts one charge row.
' SvaeExceptGaesan does the same for the single day in dtiYmd, using gubun "2". Both stop early
' when GaesanCheck finds that month already calculated. restSpreadCalculateCare checks an entered
' payment against the unpaid column totals in sprBatch. Print_DrawBase2 draws one half of a
' two-part receipt from _printRecord.
Imports System.Data.OleDb
Imports FarPoint.Win.Spread.Model
Imports cspControls
Imports cspDrawPrint
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports cspVarSetup.clsVarSetup
Imports cspModComSpread.modComSpread
Imports cspModCommon
Imports System.Runtime.CompilerServices
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports FarPoint.Win.Spread.CellType
Imports galriVan.modCareList

Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "간식금 출력관련"

    ''' <summary>
    ''' Draws one receipt copy on a page that Set_Position scales to 100 by 100 units. X shifts
    ''' every column of the copy horizontally. X = 0 gives the left copy labelled for the patient,
    ''' and any other X gives the copy labelled for the hospital. The dashed line at 50 is drawn on
    ''' every call, whatever X is.
    ''' </summary>
    Private Sub Print_DrawBase2(e As PrintPageEventArgs, Optional X As Integer = 0)
        Dim cDP As New clsDrawPrint

        Try
            cDP.Set_Position(e, 100, 100, 0, 0)
            Dim ChartText As String
            If X = 0 Then

                ChartText = "환자보관용"
            Else
                ChartText = "병원보관용"
            End If
            '테두리......
            cDP.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
            ' The outer frame spans 22 to 80 vertically. The flat boxes below are horizontal rules
            ' every 5 units from 27 to 67, which makes nine label rows, and the line at 15
            ' separates the label column from the values.
            cDP.myDrawBox(6 + X, 22, 44 + X, 80)
            cDP.myDrawBox(6 + X, 27, 44 + X, 27)
            cDP.myDrawBox(6 + X, 32, 44 + X, 32)
            cDP.myDrawBox(6 + X, 37, 44 + X, 37)
            cDP.myDrawBox(6 + X, 42, 44 + X, 42)
            cDP.myDrawBox(6 + X, 47, 44 + X, 47)
            cDP.myDrawBox(6 + X, 52, 44 + X, 52)
            cDP.myDrawBox(6 + X, 57, 44 + X, 57)
            cDP.myDrawBox(6 + X, 62, 44 + X, 62)
            cDP.myDrawBox(6 + X, 67, 44 + X, 67)
            cDP.myDrawBox(15 + X, 22, 15 + X, 67)

            ' This small box between 32 and 37 holds the 종별 and 성별 labels, which sit inside the
            ' 보험유형 and 성명 rows.
            cDP.myDrawBox(32 + X, 32, 37 + X, 42)
            cDP.Pen(Brushes.Black, 2, DashStyle.Custom, New Single() {8, 8})
            cDP.myDrawBox(50, 0, 50, 100)
            cDP.Font("굴림", 20, FontStyle.Regular)
            cDP.myCelText(_printRecord.Header, 6 + X, 10, 44 + X, 20, , , , , , , 0.45)
            cDP.Font("돋움", 12, FontStyle.Regular)
            cDP.myCelText(ChartText, 36 + X, 18, 44 + X, 22, "r", , , , , , 0.45)
            cDP.myCelText("일 련 번 호", 6 + X, 22, 15 + X, 27, , , , , , , 0.45)
            cDP.myCelText("차 트 번 호", 6 + X, 27, 15 + X, 32, , , , , , , 0.45)
            cDP.myCelText("보 험 유 형", 6 + X, 32, 15 + X, 37, , , , , , , 0.45)
            cDP.myCelText("성         명", 6 + X, 37, 15 + X, 42, , , , , , , 0.45)
            cDP.myCelText("병         동", 6 + X, 42, 15 + X, 47, , , , , , , 0.45)
            cDP.myCelText("입   금   액", 6 + X, 47, 15 + X, 52, , , , , , , 0.45)
            cDP.myCelText("영   수   인", 6 + X, 52, 15 + X, 57, , , , , , , 0.45)
            cDP.myCelText("환   불   액", 6 + X, 57, 15 + X, 62, , , , , , , 0.45)
            cDP.myCelText("환   수   인", 6 + X, 62, 15 + X, 67, , , , , , , 0.45)

            cDP.myCelText("종별", 32 + X, 32, 37 + X, 37, , , , , , , 0.45)
            cDP.myCelText("성별", 32 + X, 37, 37 + X, 42, , , , , , , 0.45)

            cDP.myCelText("영수인·환수인이 없는 영수증은 인정되지" & vbCrLf & "않습니다.", 6 + X, 70, 44 + X, 80, "L", 57, , , , , 0.45)

            cDP.myCelText(wksRec(1).SangHo, 6 + X, 82, 44 + X, 84, , , , , , , 0.45)

            '셀값..
            cDP.myCelText(_printRecord.Num, 15 + X, 22, 44 + X, 27, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.Chart, 15 + X, 27, 44 + X, 32, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.Yuhyung, 15 + X, 32, 32 + X, 37, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.Suname, 15 + X, 37, 32 + X, 42, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.BsCode, 15 + X, 42, 44 + X, 47, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.Kumak, 15 + X, 47, 44 + X, 52, "r", , , , , , 0.45)
            cDP.myCelText(_printRecord.Suname, 15 + X, 52, 44 + X, 57, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.Jongbl, 37 + X, 32, 44 + X, 37, "L", , , , , , 0.45)
            cDP.myCelText(_printRecord.Sex, 37 + X, 37, 44 + X, 42, "L", , , , , , 0.45)
            cDP.myCelText("발 행 일 자 : " & Format(dtiYmd.Value, "yyyy년 MM월 dd일"), 6 + X, 68, 44 + X, 74, "L", 57, , , , , 0.45)
        Catch ex As Exception
            ' A drawing failure is only logged, so the page still prints with whatever had already
            ' been drawn.
            ErrLog2("간식입금 영수증 그리기 관련 - " & ex.Message)

        End Try
        cDP = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Runs a full-month calculation for the selected chart. Any failed check shows a message and
    ''' returns before anything is written. The list is reloaded only when snBaseInfoDataRead finds
    ''' rows.
    ''' </summary>
    Private Sub SaveOneGaesan()

        ' A zero itAuto or an empty chart means no patient has been selected.
        If _chartInfo.itAuto = 0 Or _chartInfo.Chart = "" Then
            Msg("선택된 환자가 없습니다.")
            Exit Sub
        End If
        ''환자기본정보 가져오기
        Dim tSinfoR As New snBaseInfoRecord(True)
        If baseInfoReadFromChart(_chartInfo.itAuto, _chartInfo.Chart, _chartInfo.Ibymd, Format(dtiYmd.Value, "yyyyMMdd"), tSinfoR) = False Then
            Msg("해당기간에 등록된 환자기본정보가 없습니다.!!")
            Exit Sub
        End If
        '시작일 확인
        If Format(dtiYmd.Value, "yyyyMMdd") < Trim(tSinfoR.Ibymd) Then
            Msg("시작일자가 입원일자보다 작습니다.!!")
            Exit Sub
        End If
        '계산제외환자..
        If tSinfoR.Kind = "2" Then
            Msg("계산제외 환자는 계산금액이 없습니다.")
            Exit Sub
        End If
        ''체크 사항
        If GaesanCheck(_chartInfo) = True Then Exit Sub
        Dim jjml As New List(Of snBaseInfoRecord)
        '기초정보 읽기
        If snBaseInfoDataRead(_chartInfo.Chart, jjml) = True Then
            For ix As Integer = 0 To jjml.Count - 1
                ''원무수납 진찰료 구하기
                OneCalculate(jjml.Item(ix))
            Next
            Popup("계산되었습니다.", Me, 2000)
            ListLoad()
        End If

    End Sub

    ''' <summary>
    ''' Returns True, after showing a message, when snbatch already holds a row for this admission
    ''' in the month of dtiYmd. Rows flagged snb_initial = '1' or snb_dc = '1' are ignored. Callers
    ''' abort when the result is True.
    ''' </summary>
    Private Function GaesanCheck(tscR As snChartInfoRecord) As Boolean  '트랜젝션 아니니까 그냥 리턴....

        Dim sSql As String
        sSql = " SELECT 1 FROM snbatch "
        sSql = sSql & " WHERE snb_itauto = " & tscR.itAuto
        sSql = sSql & " AND snb_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tscR.Chart) & "' "
        sSql = sSql & " AND snb_ibymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tscR.Ibymd) & "' "
        sSql = sSql & " AND snb_ym = '" & Format(dtiYmd.Value, "yyyyMM") & "' "
        sSql = sSql & " AND snb_initial <> '1' "
        sSql = sSql & " AND snb_dc <> '1' "
        Dim DT As DataTable = My_SELECT(myCon, sSql, "care")
        If DT.Rows.Count > 0 Then
            ''해당월에 계산된 내역이 존재합니다.
            Msg("해당월에 계산된 내역이 이미 존재합니다.")
            GaesanCheck = True
        Else
            GaesanCheck = False
        End If

    End Function

    ''' <summary>
    ''' Appends to ListSinfoR one record per base-info row that overlaps the month of dtiYmd for
    ''' this chart. It returns False, with a message, when no rows are found. The list is added to,
    ''' never cleared.
    ''' </summary>
    Private Function snBaseInfoDataRead(Chart As String, ByRef ListSinfoR As List(Of snBaseInfoRecord)) As Boolean
        Dim sSql As String
        Dim sD As Date
        Dim fYmd As String
        Dim lYmd As String

        sD = dtiYmd.Value
        ' The month bounds are compared as strings, so the day 31 works as an upper bound in every
        ' month. For example, "20240229" is less than "20240231", which is less than "20240301".
        fYmd = Format(sD, "yyyyMM01")   '검색해야할 시작일
        lYmd = Format(sD, "yyyyMM31")   '검색해야할 끝일

        sSql = " SELECT it_auto, it_chart, it_ibymd, it_teymd, it_tetime, it_suname, it_sex, it_birthday, it_bscode, ch_saup, ch_yuhyung, "
        sSql = sSql & " ch_etc2 AS ch_jongbl, ch_jabo, sinfo_ymd, sinfo_lastymd, sinfo_kind, sinfo_calday, sinfo_snday, sinfo_carekumak, "
        sSql = sSql & " sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, "
        sSql = sSql & " sinfo_guardiantel2, sinfo_calmethod, sinfo_dccareper, sinfo_dcdaiperper, sinfo_dcetcper, sinfo_etc1, sinfo_vender "      '2021.04.19 

        sSql = sSql & " FROM cs2002.it, cs2002.ich, care.snbaseinfo "
        sSql = sSql & " WHERE it_auto = ch_itauto "
        sSql = sSql & " AND it_auto = sinfo_itauto "
        sSql = sSql & " AND it_chart = sinfo_chart "
        sSql = sSql & " AND it_ibymd = sinfo_ibymd "
        sSql = sSql & " AND it_ibymd <= '" & lYmd & "' "
        ' Keeps admissions that are still open, and discharged ones (it_gubun 2) whose discharge
        ' date falls in or after this month.
        sSql = sSql & " AND ( it_gubun <> '2' OR  ( it_gubun = '2' AND it_teymd >= '" & fYmd & "' )) "
        sSql = sSql & " AND sinfo_ymd <= '" & lYmd & "' "
        sSql = sSql & " AND sinfo_lastymd >= '" & fYmd & "' "
        sSql = sSql & " AND sinfo_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
        sSql = sSql & " AND ch_jabo IN ( '0', '1' )"
        ' ch_gubun '0' rows are treated as open-ended. All other rows must end on or after the
        ' first day of the month.
        sSql = sSql & " AND ch_startymd <= '" & lYmd & "' AND ( ch_gubun = '0' OR ( ch_gubun <> '0' AND ch_endymd >= '" & fYmd & "')) "

        sSql = sSql & " GROUP BY it_auto, it_chart, it_ibymd, ch_jabo, sinfo_ymd "
        sSql = sSql & " ORDER BY it_chart ASC, it_ibymd ASC, ch_startymd ASC, ch_jabo ASC, sinfo_ymd ASC "

        Dim DT As DataTable
        DT = My_SELECT(myCon, sSql, "")
        If DT.Rows.Count > 0 Then
            For Each DR As DataRow In DT.Rows
                Dim sinfoR As snBaseInfoRecord = frmCareBatchCalculate.baseInfoReadFromIt(DR, sD)
                ListSinfoR.Add(sinfoR)

                '퇴원과 전과로 날짜가 두줄아라면.......
                If Trim(sinfoR.Teymd) <> "" And Strings.Left(sinfoR.lastYmd, 6) > Strings.Left(sinfoR.Teymd, 6) And Trim(sinfoR.Eymd) < Trim(sinfoR.Teymd) And Strings.Left(sinfoR.Eymd, 6) = Strings.Left(sinfoR.Teymd, 6) Then
                    Dim sinfoR1 As snBaseInfoRecord = sinfoR
                    ' Val turns "20240315" into 20240315, and the format turns that into
                    ' "2024-03-15" so DateAdd can parse it and add one day.
                    sinfoR1.Symd = Format(DateAdd("d", 1, Format(Val(sinfoR1.Eymd), "0000-00-00")), "yyyyMMdd")
                    sinfoR1.Eymd = sinfoR.Teymd
                    sinfoR1.Snymd = sinfoR1.Eymd        '2021.06.03
                    ListSinfoR.Add(sinfoR1)

                End If
            Next
            snBaseInfoDataRead = True
        Else
            Msg("해당 환자의 입원수납 기본데이터가 존재하지 않습니다.")
            snBaseInfoDataRead = False
        End If
        DT = Nothing

    End Function

    ''' <summary>
    ''' Inserts a charge row only for a non-empty period (Symd on or before Eymd). The consultation
    ''' fee is looked up as of Symd, and the insurance type is filled in before snbDataMake builds
    ''' the row.
    ''' </summary>
    Private Sub OneCalculate(osinfoR As snBaseInfoRecord)
        Dim snbR As snbRecord
        ''기간별 진찰료 계산

        If Trim(osinfoR.Symd) <= Trim(osinfoR.Eymd) Then

            osinfoR.Jinchal = ibwonJinchalSeek(osinfoR.itAuto, osinfoR.Chart, osinfoR.Ibymd, osinfoR.Symd, osinfoR.bsCode)
            ''구유형 가져오기
            ibwonYuhyungSeek(osinfoR)
            ''간식금내역서 insert 함.
            snbR = frmCareBatchCalculate.snbDataMake(osinfoR)

            If snbR.Ilsu = 0 Then
                ' A zero day count is replaced by the inclusive number of days. For example, Fymd
                ' 20240301 to Lymd 20240310 gives 9 + 1 = 10.
                snbR.Ilsu = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
            End If

            snbTableAdd(snbR, _currentUser)
        End If


    End Sub

    ''' <summary>
    ''' Records a charge for the single day in dtiYmd, using gubun "2". Unlike SaveOneGaesan, it has
    ''' no Kind "2" check. The discharge date, sex, age, month and insurance type are all derived
    ''' here before snbDataMake builds the row.
    ''' </summary>
    Private Sub SvaeExceptGaesan()
        Dim sinfoR As New snBaseInfoRecord(True)
        Dim gubun As String = "2"
        Dim iYmd As String = Format(dtiYmd.Value, "yyyyMMdd")
        Dim snbR As snbRecord
        If baseInfoReadFromChart(_chartInfo.itAuto, _chartInfo.Chart, _chartInfo.Ibymd, iYmd, sinfoR) = False Then
            Msg("입원환자 정보가 존재하지 않습니다.")
            Exit Sub
        End If
        '시작일 확인
        If iYmd < Trim(sinfoR.Ibymd) Then
            Msg("시작일자가 입원일자보다 작습니다.!!")
            Exit Sub
        End If
        '체크 사항
        If GaesanCheck(_chartInfo) = True Then Exit Sub
        ' teymdSeek, sexSeek and NaiGaesan fill in the fields that the full-month path obtains
        ' from the base-info query.
        sinfoR.Teymd = teymdSeek(sinfoR.Chart, sinfoR.Ibymd, sinfoR.Suname, sinfoR.bsCode, sinfoR.Jumin, sinfoR.teTime)
        sinfoR.Sex = sexSeek(sinfoR.Jumin)
        sinfoR.Symd = iYmd
        sinfoR.Eymd = iYmd
        sinfoR.Snymd = iYmd     '2021.05.27
        sinfoR.Age = Val(NaiGaesan(sinfoR.Symd, sinfoR.Jumin))
        sinfoR.Ym = Strings.Left(sinfoR.Eymd, 6)
        '구유형 가져오기
        ibwonYuhyungSeek(sinfoR)

        ' Refuses the day if snbTermSeek reports an existing gubun "2" period covering it.
        If frmCareBatchChartCalculate.snbTermSeek(sinfoR.itAuto, sinfoR.Chart, sinfoR.Ibymd, iYmd, iYmd, gubun) = True Then
            Msg("입력한 기간( " & Format(Val(iYmd), "0000-00-00") & ")에 등록된 기간이 존재합니다.!!")
            Exit Sub
        End If
        snbR = frmCareBatchChartCalculate.snbDataMake(sinfoR, iYmd, iYmd, iYmd, gubun)
        Call oneChartCalculate(snbR)
        Msg("계산이 완료되었습니다.")

        '2021.04.14(마지막 계산일, 퇴원여부 update)
        snBatchReadFromItCare(_chartInfo.itAuto, _chartInfo.Chart)

    End Sub

    ''' <summary>
    ''' Only a row whose Auto is zero is inserted, so a row that already carries a key is skipped
    ''' without a message.
    ''' </summary>
    Private Sub oneChartCalculate(snbR As snbRecord)

        ''간식금내역서 insert 함.
        If snbR.Auto = 0 Then
            If snbR.Ilsu = 0 Then
                snbR.Ilsu = DateDiff("d", Format(Val(snbR.Fymd), "0000-00-00"), Format(Val(snbR.Lymd), "0000-00-00")) + 1
            End If
            Call snbTableAdd(snbR, _currentUser)
        End If

    End Sub


    ''' <summary>
    ''' Applies an entered payment to one charge category. The three text boxes for the category
    ''' supply a daily amount (0), a day-count amount (1) and DayerName (2). An unknown category
    ''' name returns False without touching the sheet.
    ''' </summary>
    Private Function restSpreadCalculateCare(CareName As String) As Boolean

        Dim DayKumak As Double
        Dim IlsuKumak As Double
        Dim DayerName As Double
        Dim janKumak As Double

        Select Case CareName
            Case "간병비"
                DayKumak = tVal(CType(txtCareKumak(0), TextBox).Text)
                IlsuKumak = tVal(CType(txtCareKumak(1), TextBox).Text)
                DayerName = tVal(CType(txtCareKumak(2), TextBox).Text)

            Case "기저귀"
                DayKumak = tVal(CType(txtDaiperKumak(0), TextBox).Text)
                IlsuKumak = tVal(CType(txtDaiperKumak(1), TextBox).Text)
                DayerName = tVal(CType(txtDaiperKumak(2), TextBox).Text)
            Case "기타"
                DayKumak = tVal(CType(txtEtcKumak(0), TextBox).Text)
                IlsuKumak = tVal(CType(txtEtcKumak(1), TextBox).Text)
                DayerName = tVal(CType(txtEtcKumak(2), TextBox).Text)

            Case Else
                restSpreadCalculateCare = False
                Exit Function
        End Select

        ' The payment is the sum of the first two boxes. For example, 30000 + 20000 = 50000, which
        ' is rejected when the unpaid total is 40000.
        Dim InKumak As Double = CDbl(IlsuKumak) + CDbl(DayKumak)
        janKumak = spreadRestKumakSeekCare(CareName)

        If InKumak > janKumak Then
            Msg(CareName & "금액이 " & CareName & "미납금액보다 더 큽니다.!!")
            restSpreadCalculateCare = False
        Else
            spreadCalculateCare(CareName, InKumak, DayKumak, IlsuKumak, DayerName)
            ' Bank amounts are recalculated only after a successful distribution, and only when
            ' chkBank is checked.
            If chkBank.Checked = True Then BankKumakSetting()

            restSpreadCalculateCare = True
        End If


    End Function

    ''' <summary>
    ''' Totals the "미납(" &amp; CareName &amp; ")" column over every row of the first sheet. Cells
    ''' that are not numeric, including empty ones, count as 0.
    ''' </summary>
    Private Function spreadRestKumakSeekCare(CareName As String) As Double
        Dim restChk As Double

        Dim SS As FarPoint.Win.Spread.SheetView = sprBatch.Sheets(0)
        Dim F As Integer = SS.Columns.Item("미납(" & CareName & ")").Index

        ' The rows are walked from bottom to top, and the direction does not change the sum.
        For Cnt As Integer = SS.RowCount - 1 To 0 Step -1
            Dim restKumak As Double = 0

            Dim tVal As Object = SS.Cells(Cnt, F).Value

            If IsNumeric(tVal) = True Then
                restKumak = CDbl(tVal)
            End If

            restChk = restChk + restKumak

        Next
        SS = Nothing

        spreadRestKumakSeekCare = restChk

    End Function


End Class
