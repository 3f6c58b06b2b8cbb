' Draws two kinds of receipt onto a print page through clsDrawPrint, once per copy, with every
' coordinate shifted by the X and Y offsets. X = 0 picks the first copy's label and is the only
' case that also draws the dashed vertical line at column 44. PrintDrawBaseCare prints item rows
' from _printRecordCare and advances the form-level counters YoungSuCnt or YoungSuCnt2 as it goes,
' so a later call resumes at the next unprinted item. Print_DrawBase fills a fixed labelled form
' from _printRecord, with the issue date taken from _serviceYmd or dtiYmd. Both methods print a
' reprint marker when SYesNo is True.
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Spreadsheet.Data
Imports FarPoint
Imports DevComponents.DotNetBar.SuperGrid
Imports GrapeCity.Spreadsheet
Imports System.Drawing.Printing

Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "출력 관련"

    ''' <summary>
    ''' Draws one copy of the care-fee receipt. Text calls take rows offset by Y first and columns
    ''' offset by X second, within the layout set by Set_Position(e, 88, 44).
    ''' </summary>
    Private Sub PrintDrawBaseCare(ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByVal X As Integer = 0, Optional ByVal Y As Integer = 0)
        Dim Draw As New cspDrawPrint.clsDrawPrint

        Draw.Set_Position(e, 88, 44)
        If SYesNo = True Then
            Draw.Font("돋움", 10, FontStyle.Regular)
            Draw.myCelText_ForVB("[재출력]", Y + 1, Y + 1, X + 10, X + 1, "C")
        End If

        ' Concatenating with an empty string turns the page counter into text.
        Draw.myCelText_ForVB(modCareList.PageCnt & "", Y + 42, Y + 42, X + 39, X + 40, "C")
        Draw.Font("돋움", 20, FontStyle.Bold)
        Draw.myCelText_ForVB("간병비 납부영수증", Y + 2, Y + 4, X + 7, X + 36, "C")
        Draw.Font("돋움", 10, FontStyle.Bold)
        ' X = 0 prints the recipient-copy label; any other X prints the supplier-copy label.
        Draw.myCelText_ForVB(If(X = 0, "공급받는자용", "공급자용"), Y + 5, Y + 7, X + 3, X + 15, "L")

        Draw.Font("돋움", 10, FontStyle.Underline)
        Draw.myCelText_ForVB("차트번호 : " & _printRecordCare.Chart & "       환자명 : " & _printRecordCare.SuName, Y + 5, Y + 7, X + 15, X + 40, "R")

        Draw.Font("돋움", 11, FontStyle.Bold)
        Draw.myCelText_ForVB("수 납 종 류", Y + 7, Y + 9, X + 3, X + 11, "C")
        Draw.myCelText_ForVB("해 당 기 간", Y + 7, Y + 9, X + 11, X + 29, "C")
        Draw.myCelText_ForVB("납 부 금 액", Y + 7, Y + 9, X + 29, X + 40, "C")
        Draw.Font("돋움", 11, FontStyle.Regular)

        Dim sTot As Double
        Dim sRow As Integer = 0
        Dim J As Integer

        ' At most eight items fit, each two rows tall, starting at row Y + 9. The third item has
        ' sRow = 4 and fills rows Y + 13 to Y + 15, so the eighth ends at row Y + 25, where the
        ' total row begins.
        For J = 1 To 8
            ' Each copy has its own counter, so both copies can print the same items. The loop
            ' stops once the counter is past Kind's last index. For example, with three kinds and
            ' the counter at 3, 2 < 3 exits. Gigan and Kumak are read at the same index, so they
            ' must be at least as long as Kind.
            If (X = 0 And _printRecordCare.Kind.Length - 1 < YoungSuCnt) OrElse
                (X <> 0 And _printRecordCare.Kind.Length - 1 < YoungSuCnt2) Then
                Exit For
            End If

            Draw.myCelText_ForVB(_printRecordCare.Kind(If(X = 0, YoungSuCnt, YoungSuCnt2)), Y + 9 + sRow, Y + 11 + sRow, X + 3, X + 11, "C")
            Draw.myCelText_ForVB(_printRecordCare.Gigan(If(X = 0, YoungSuCnt, YoungSuCnt2)), Y + 9 + sRow, Y + 11 + sRow, X + 11, X + 29, "C")
            Draw.myCelText_ForVB(Format(Val(_printRecordCare.Kumak(If(X = 0, YoungSuCnt, YoungSuCnt2))), "#,##0"), Y + 9 + sRow, Y + 11 + sRow, X + 30, X + 39.7, "R")
            sRow = sRow + 2
            ' The total covers only the items drawn in this call, not the whole record.
            sTot += _printRecordCare.Kumak(If(X = 0, YoungSuCnt, YoungSuCnt2))
            ' The counters are not reset here, so the next page continues from the following item.
            If X = 0 Then YoungSuCnt += 1
            If X <> 0 Then YoungSuCnt2 += 1
        Next

        Draw.Font("돋움", 11, FontStyle.Bold)
        Draw.myCelText_ForVB("합계", Y + 25, Y + 27, X + 3, X + 29, "C")
        Draw.myCelText_ForVB(Format(Val(sTot), "#,##0"), Y + 25, Y + 27, X + 30, X + 39.7, "R")

        Draw.Font("돋움", 10, FontStyle.Bold)
        Draw.myCelText_ForVB("위와 같이 납부하였음을 확인합니다.", Y + 27, Y + 29, X + 3, X + 40, "C")

        Draw.Font("돋움", 13, FontStyle.Bold)
        ' Ymd is read as a run of digits and split 4/2/2 into year, month and day by the format
        ' mask.
        Draw.myCelText_ForVB(Format(Val(_printRecordCare.Ymd), "0000년 00월 00일"), Y + 29, Y + 31, X + 3, X + 40, "C")

        Draw.Font("돋움", 11, FontStyle.Bold)
        Draw.myCelText_ForVB("업 체 명", Y + 31, Y + 33, X + 3, X + 14, "C")
        Draw.myCelText_ForVB("사업자등록번호", Y + 33, Y + 35, X + 3, X + 14, "C")
        Draw.myCelText_ForVB("대 표 자", Y + 33, Y + 35, X + 24, X + 30, "C")
        Draw.myCelText_ForVB("연 락 처", Y + 35, Y + 37, X + 3, X + 14, "C")
        Draw.myCelText_ForVB("사업장소재지", Y + 37, Y + 39, X + 3, X + 14, "C")


        Draw.Font("돋움", 11, FontStyle.Regular)
        Draw.myCelText_ForVB(_printRecordCare.VenName, Y + 31, Y + 33, X + 14, X + 40, "L", 0, 0, Nothing, 0)
        ' The registration number's digits are grouped 3-2-5 with hyphens.
        Draw.myCelText_ForVB(Format(Val(_printRecordCare.SaupCode), "000-00-00000"), Y + 33, Y + 35, X + 14, X + 24, "L", 0, 0, Nothing, 0)
        Draw.myCelText_ForVB(_printRecordCare.Ceo, Y + 33, Y + 35, X + 30, X + 37, "L", 0, 0, Nothing, 0)
        Draw.myCelText_ForVB("(인)", Y + 33, Y + 35, X + 37, X + 40, "L", 0, 0, Nothing, 0)

        Draw.myCelText_ForVB(_printRecordCare.Tel, Y + 35, Y + 37, X + 14, X + 40, "L", 0, 0, Nothing, 0)
        Draw.myCelText_ForVB(_printRecordCare.Address, Y + 37, Y + 39, X + 14, X + 40, "L", 0, 0, Nothing, 0)

        ' The first logo sits at columns 35 to 41 beside the company rows 32 to 36.
        If _printRecordCare.Logo IsNot Nothing Then Draw.myDrawPic(_printRecordCare.Logo, X + 35, Y + 32, X + 41, Y + 36, 0, 0)

        With New My.MySettings

            ' The second logo prints only when it exists and the YoungLogoSet user setting is on.
            If _printRecordCare.logo2 IsNot Nothing And .YoungLogoSet = True Then
                Dim nh As Integer = _printRecordCare.logo2.Size.Height
                ' nw is the width-to-height ratio stored as an Integer. The picture is centred on
                ' column 22 with half-width nw × 2.8, so a 300×100 image gives nw = 3 and spans
                ' columns 13.6 to 30.4.
                Dim nw As Integer = _printRecordCare.logo2.Size.Width / nh
                Draw.myDrawPic(_printRecordCare.logo2, X + 22 - (nw * 2.8), Y + 40,
                                   X + 22 + (nw * 2.8), Y + 42.5, 0, 0)
            End If
        End With

        ' Draws the outer frame for rows 7 to 39. The lines at 9 and 9.1 form a doubled rule under
        ' the headings, and the rules every two rows from 11.1 match the item rows.
        Draw.myDrawBox(X + 3, Y + 7, X + 40, Y + 39)
        Draw.myDrawBox(X + 3, Y + 9, X + 40, Y + 9)
        Draw.myDrawBox(X + 3, Y + 9.1, X + 40, Y + 9.1)
        Draw.myDrawBox(X + 3, Y + 11.1, X + 40, Y + 11.1)
        Draw.myDrawBox(X + 3, Y + 13.1, X + 40, Y + 13.1)
        Draw.myDrawBox(X + 3, Y + 15.1, X + 40, Y + 15.1)
        Draw.myDrawBox(X + 3, Y + 17.1, X + 40, Y + 17.1)
        Draw.myDrawBox(X + 3, Y + 19.1, X + 40, Y + 19.1)
        Draw.myDrawBox(X + 3, Y + 21.1, X + 40, Y + 21.1)
        Draw.myDrawBox(X + 3, Y + 23.1, X + 40, Y + 23.1)
        Draw.myDrawBox(X + 3, Y + 25.1, X + 40, Y + 25.1)
        Draw.myDrawBox(X + 3, Y + 27.1, X + 40, Y + 27.1)

        ' The kind/period divider stops at 25.1 because the total label spans both columns. The
        ' amount divider runs to 27.1 to enclose the total.
        Draw.myDrawBox(X + 11, Y + 7, X + 11, Y + 25.1)
        Draw.myDrawBox(X + 29, Y + 7, X + 29, Y + 27.1)

        Draw.myDrawBox(X + 3, Y + 31, X + 40, Y + 31)
        Draw.myDrawBox(X + 3, Y + 33, X + 40, Y + 33)
        Draw.myDrawBox(X + 3, Y + 35, X + 40, Y + 35)
        Draw.myDrawBox(X + 3, Y + 37, X + 40, Y + 37)
        Draw.myDrawBox(X + 3, Y + 39, X + 40, Y + 39)
        Draw.myDrawBox(X + 14, Y + 31, X + 14, Y + 39)
        Draw.myDrawBox(X + 24, Y + 33, X + 24, Y + 35)
        Draw.myDrawBox(X + 30, Y + 33, X + 30, Y + 35)

        ' On the first copy only, a dashed cut line is drawn at column 44. Segments run from J − 1
        ' to J for even J, giving one-unit dashes and one-unit gaps.
        If X = 0 Then
            For J = 0 To 43 Step 2
                Draw.myDrawBox(X + 44, Y + J - 1, X + 44, Y + J)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Draws one copy of the general payment receipt, with labels on the left of column 17 and
    ''' values on the right.
    ''' </summary>
    Private Sub Print_DrawBase(ByVal e As System.Drawing.Printing.PrintPageEventArgs, Optional ByVal X As Integer = 0, Optional ByVal Y As Integer = 0)
        Dim Draw As New cspDrawPrint.clsDrawPrint

        Draw.Set_Position(e, 88, 44)
        If SYesNo = True Then
            Draw.Font("돋움", 10, FontStyle.Regular)
            Draw.myCelText_ForVB("[재출력]", Y + 1, Y + 1, X + 10, X + 1, "C")
        End If
        Draw.Font("돋움", 20, FontStyle.Bold)
        Draw.myCelText_ForVB(_printRecord.Header, Y + 3, Y + 5, X + 7, X + 36, "C")
        Draw.Font("돋움", 13, FontStyle.Regular)
        ' X = 0 prints the patient-copy label; any other X prints the hospital-copy label.
        Draw.myCelText_ForVB(IIf(X = 0, "환자보관용", "병원보관용"), Y + 6, Y + 8, X + 23, X + 36, "R")

        If _printRecord.Logo IsNot Nothing Then Draw.myDrawPic(_printRecord.Logo, X + 31, Y + 34, X + 35, Y + 37, 0, 0)

        Draw.myDrawBox(X + 7, Y + 8, X + 36, Y + 39)
        Draw.myDrawBox(X + 7, Y + 10, X + 36, Y + 10)

        Draw.Font("돋움", 11, FontStyle.Regular)
        Draw.myCelText_ForVB("일 련 번 호", Y + 8, Y + 10, X + 7, X + 17, "C")
        Draw.myCelText_ForVB(_printRecord.Num, Y + 8, Y + 10, X + 17, X + 36, "L")

        Draw.myCelText_ForVB("차 트 번 호", Y + 10, Y + 12, X + 7, X + 17, "C")
        Draw.myCelText_ForVB(_printRecord.Chart, Y + 10, Y + 12, X + 17, X + 36, "L")
        Draw.myDrawBox(X + 7, Y + 12, X + 36, Y + 12)

        Draw.myCelText_ForVB("보 험 유 형", Y + 12, Y + 14, X + 7, X + 17, "C")
        Draw.myCelText_ForVB(_printRecord.Yuhyung, Y + 12, Y + 14, X + 17, X + 28, "L")

        Draw.myCelText_ForVB("종별", Y + 14, Y + 16, X + 28, X + 32, "C")
        Draw.myCelText_ForVB(_printRecord.Jongbl, Y + 14, Y + 16, X + 32, X + 36, "C")
        Draw.myDrawBox(X + 7, Y + 14, X + 36, Y + 14)

        Draw.myCelText_ForVB("성         명", Y + 14, Y + 16, X + 7, X + 17, "C")
        Draw.myCelText_ForVB(_printRecord.Suname, Y + 14, Y + 16, X + 17, X + 25, "L")
        Draw.myCelText_ForVB("성별", Y + 16, Y + 18, X + 28, X + 32, "C")
        Draw.myCelText_ForVB(_printRecord.Sex, Y + 16, Y + 18, X + 32, X + 36, "C")
        Draw.myDrawBox(X + 7, Y + 16, X + 36, Y + 16)


        Draw.myCelText_ForVB("병         동", Y + 16, Y + 18, X + 7, X + 17, "C")
        Draw.myCelText_ForVB(_printRecord.BsCode, Y + 16, Y + 18, X + 17, X + 36, "L")
        Draw.myDrawBox(X + 7, Y + 18, X + 36, Y + 18)

        Draw.myCelText_ForVB("입   금   액", Y + 18, Y + 20, X + 7, X + 17, "C")
        ' With the "#,###" mask, an amount of zero prints as an empty cell.
        Draw.myCelText_ForVB(Format(_printRecord.Kumak, "#,###"), Y + 18, Y + 20, X + 17, X + 36, "R")
        Draw.myDrawBox(X + 7, Y + 20, X + 36, Y + 20)

        Draw.myCelText_ForVB("영   수   인", Y + 20, Y + 22, X + 7, X + 17, "C")
        Draw.myCelText_ForVB(_printRecord.YoungsuName, Y + 20, Y + 22, X + 17, X + 36, "L")
        Draw.myDrawBox(X + 7, Y + 22, X + 36, Y + 22)
        Draw.myCelText_ForVB("환   불   액", Y + 22, Y + 24, X + 7, X + 17, "C")
        ' The refund amount and refund-receiver cells are drawn with empty text, so they stay
        ' blank.
        Draw.myCelText_ForVB("", Y + 22, Y + 24, X + 17, X + 36, "R")
        Draw.myDrawBox(X + 7, Y + 24, X + 36, Y + 24)

        Draw.myCelText_ForVB("환   수   인", Y + 24, Y + 26, X + 7, X + 17, "C")
        Draw.myCelText_ForVB("", Y + 24, Y + 26, X + 17, X + 36, "L")
        Draw.myDrawBox(X + 7, Y + 26, X + 36, Y + 26)

        Draw.myCelText_ForVB("수 납 적 요", Y + 26, Y + 33, X + 7, X + 17, "C")

        If _printRecord.ListMemo.Count > 0 Then Draw.myCelText_ForVB(_printRecord.ListMemo(0), Y + 26.2, Y + 27.6, X + 17, X + 36, "L")
        If _printRecord.ListMemo.Count > 1 Then Draw.myCelText_ForVB(_printRecord.ListMemo(1), Y + 27.6, Y + 29, X + 17, X + 36, "L")
        If _printRecord.ListMemo.Count > 2 Then Draw.myCelText_ForVB(_printRecord.ListMemo(2), Y + 29, Y + 30.4, X + 17, X + 36, "L")
        If _printRecord.ListMemo.Count > 3 Then Draw.myCelText_ForVB(_printRecord.ListMemo(3), Y + 30.4, Y + 32, X + 17, X + 36, "L")
        If _printRecord.ListMemo.Count > 4 Then Draw.myCelText_ForVB(_printRecord.ListMemo(4), Y + 32, Y + 33.4, X + 17, X + 36, "L")

        Draw.myDrawBox(X + 7, Y + 33.6, X + 36, Y + 33.6)
        Draw.myCelText_ForVB("발 행 일 자 :", Y + 34, Y + 35.5, X + 8, X + 20, "C")

        ' An empty _serviceYmd falls back to the date picker's value. Otherwise _serviceYmd is
        ' read as digits and split 4/2/2 by the mask.
        If _serviceYmd = "" Then
            Draw.myCelText_ForVB(Format(dtiYmd.Value, "yyyy년 MM월 dd일"), Y + 34, Y + 35.5, X + 18, X + 36, "L")
        Else
            Draw.myCelText_ForVB(Format(Val(_serviceYmd), "0000년 00월 00일"), Y + 34, Y + 35.5, X + 18, X + 36, "L")
        End If

        Draw.myCelText_ForVB("영수인·환수인이 없는 영수증은 인정되지 않습니다.", Y + 36.2, Y + 38.8, X + 7, X + 36, "C", 0, 0, Nothing, 0)

        ' The label/value divider stops at 33.6 so the issue-date area below spans the full width.
        Draw.myDrawBox(X + 17, Y + 8, X + 17, Y + 33.6)
        Draw.myDrawBox(X + 28, Y + 14, X + 28, Y + 18)
        Draw.myDrawBox(X + 32, Y + 14, X + 32, Y + 18)

        Draw.Font("돋움", 11, FontStyle.Bold)
        ' WKSREC(1).SangHo prints centred under the frame, rows 39 to 41.
        Draw.myCelText_ForVB(cspModCommon.modCommon.WKSREC(1).SangHo, Y + 39, Y + 41, X + 7, X + 36, "C")

        ' This draws the same first-copy-only dashed cut line as the care receipt.
        If X = 0 Then
            For J As Integer = 0 To 43 Step 2
                Draw.myDrawBox(X + 44, Y + J - 1, X + 44, Y + J)
            Next
        End If


    End Sub


#End Region
End Class
