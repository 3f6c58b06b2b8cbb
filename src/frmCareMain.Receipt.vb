' Turns payment-grid rows into receipt-line records, numbers receipts per day, draws amounts down
' from outstanding deposit rows, and prints receipts. spreadToSnblCare reads one sprBatch row by
' column header and derives totals and a deposit share; its ByRef advanceRest lets a caller carry
' one deposit balance across rows. snbmOutAdd spends an amount across the chart's open deposit
' rows, oldest first, updating each source row and inserting a linked section "1" row through
' snbmTableAdd. Every quoted SQL value passes through SqlText. The print entry points fill shared
' form state (_printRecord or _printRecordCare, SYesNo, PageCnt) before PrintDocument.Print raises
' the PrintPage handlers that read it.
Imports System.Drawing.Printing
Imports System.Net.Mail
Imports FarPoint.Win.Spread
Imports System.Globalization.CultureInfo
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports galriVan.modCareList
Imports galriVan.modCareMain
Imports cspModCommon.modCommon

Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "spread Function code"


    ''' <summary>
    ''' Returns False, with osnblR only partly filled, when every cash, card, discount and
    ''' pre-discount cell of the row is zero. The difference columns are not part of that test, so a
    ''' row holding only a difference still returns False.
    ''' </summary>
    Private Function spreadToSnblCare(ByVal Row As Integer, ByRef osnblR As snblRecord, ByVal snbR As snbRecord,
                                      ByVal Snymd As String, Optional ByRef advanceRest As Double = 0, Optional ByVal depositMinusTrue As Boolean = False) As Boolean

        ' osnblR is replaced on every call, so callers never see a record from an earlier row,
        ' even when False is returned.
        osnblR = New snblRecord
        Dim sp1 As SheetView = sprBatch.Sheets(0)

        With osnblR
            .careCashKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("현금(간병비)").Index).Value))
            .careCardKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("카드(간병비)").Index).Value))
            .careDcKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("할인(간병비)").Index).Value))
            .careSDcKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("선할인(간병비)").Index).Value))
            .careRest = CDbl(tVal(sp1.Cells(Row, sp1.Columns("수납차액(간병비)").Index).Value))

            .daiperCashKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("현금(기저귀)").Index).Value))
            .daiperCardKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("카드(기저귀)").Index).Value))
            .daiperDcKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("할인(기저귀)").Index).Value))
            .daiperSDcKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("선할인(기저귀)").Index).Value))
            .daiperRest = CDbl(tVal(sp1.Cells(Row, sp1.Columns("수납차액(기저귀)").Index).Value))

            .etcCashKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("현금(기타)").Index).Value))
            .etcCardKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("카드(기타)").Index).Value))
            .etcDcKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("할인(기타)").Index).Value))
            .etcSDcKumak = CDbl(tVal(sp1.Cells(Row, sp1.Columns("선할인(기타)").Index).Value))
            .etcRest = CDbl(tVal(sp1.Cells(Row, sp1.Columns("수납차액(기타)").Index).Value))

            If .careCashKumak = 0 And .careCardKumak = 0 And .careDcKumak = 0 And .careSDcKumak = 0 And .daiperCashKumak = 0 And .daiperCardKumak = 0 And
                    .daiperDcKumak = 0 And .daiperSDcKumak = 0 And .etcCashKumak = 0 And .etcCardKumak = 0 And .etcDcKumak = 0 And .etcSDcKumak = 0 Then

                spreadToSnblCare = False
                Exit Function

            End If

        End With

        'snbl_careCheck 　"2" 미수금 없음, "1" 미수금 있음, "" 입력중
        sp1 = Nothing

        Dim Rest As Double
        ' The three differences are summed, so they can cancel. For example, a care difference of
        ' 3000 and an etc difference of -3000 give 0, and careCheck becomes "2".
        Rest = osnblR.careRest + osnblR.daiperRest + osnblR.etcRest

        osnblR.snbAuto = snbR.Auto

        osnblR.Section = "1"

        osnblR.Seq = snblSeqSeek(snbR.Auto, osnblR.Section)

        osnblR.snAuto = 0

        osnblR.Snymd = Snymd

        osnblR.Tongyn = ""

        If Rest = 0 Then
            osnblR.careCheck = "2"
        Else
            osnblR.careCheck = "1"
        End If

        osnblR.inUser = mUsrR.ID

        ' Per-item totals count only cash and card. For example, cash 30000, card 20000 and
        ' discount 5000 give careKumak 50000.
        osnblR.careKumak = osnblR.careCashKumak + osnblR.careCardKumak

        osnblR.daiperKumak = osnblR.daiperCashKumak + osnblR.daiperCardKumak

        osnblR.etcKumak = osnblR.etcCashKumak + osnblR.etcCardKumak

        osnblR.careTotal = osnblR.careKumak + osnblR.daiperKumak + osnblR.etcKumak

        ' The deposit is applied only when a positive balance is passed and the caller asks for
        ' it. With advanceRest 100000 and careTotal 70000, depositKumak is 70000 and depositRest
        ' is 30000. With careTotal 120000, depositKumak is 100000 and depositRest is 0.
        If advanceRest > 0 And depositMinusTrue Then

            If osnblR.careTotal >= advanceRest Then
                osnblR.depositKumak = advanceRest
                osnblR.depositRest = 0
            Else
                osnblR.depositKumak = osnblR.careTotal
                osnblR.depositRest = advanceRest - osnblR.careTotal
            End If

            ' The remainder is written back through the ByRef parameter, so the next row's call
            ' draws from the reduced balance.
            advanceRest = osnblR.depositRest

        End If

        spreadToSnblCare = True

    End Function

    ''' <summary>
    ''' Builds the next receipt number for a date from the highest existing cs_num. For example,
    ''' "00041" becomes "00042". With no receipts that day, MAX is NULL, IFNULL turns it into an
    ''' empty string, and the non-numeric branch returns "00001". The five-digit padding keeps text
    ''' ordering in MAX consistent with numeric order.
    ''' </summary>
    Private Function Get_GbNum(ByVal Ymd As String) As String

        Get_GbNum = ""

        Dim aTable As DataTable
        Dim strSql As String
        Dim strtmp As String
        strtmp = "00001"


        strSql = " SELECT IFNULL(MAX(cs_num), '') FROM caresunap "
        strSql = strSql & " WHERE cs_ymd = '" & SqlText(Ymd) & "' "

        aTable = My_SELECT(myCon, strSql, "care")
        If aTable.Rows.Count > 0 Then


            strtmp = Trim(aTable.Rows(0)(0) & "")
            If IsNumeric(strtmp) Then
                strtmp = Format(Val(strtmp) + 1, "00000")
            Else
                strtmp = "00001"
            End If
        End If
        aTable = Nothing
        Return strtmp
    End Function

    ''' <summary>
    ''' Looks up the auto key of the receipt with this date and number. It returns the first
    ''' matching row's cs_auto, converted implicitly to Integer, or 0 when none exists.
    ''' </summary>
    Private Function Get_GbAuto(ByVal Ymd As String, Num As String) As Integer

        Dim aTable As DataTable
        Dim strSql As String = ""

        strSql = " SELECT cs_auto FROM caresunap "
        strSql = strSql & " WHERE cs_ymd = '" & SqlText(Ymd) & "' "
        strSql = strSql & " AND cs_num = '" & SqlText(Num) & "' "
        aTable = My_SELECT(myCon, strSql, "care")
        If aTable.Rows.Count > 0 Then
            Get_GbAuto = aTable.Rows(0)(0)
        Else
            aTable = Nothing
            Get_GbAuto = 0
        End If
    End Function

    ''' <summary>
    ''' Spends kumak across open section "0" deposit rows of this kind for the current chart. Rows
    ''' are taken in item, date and key order until the amount is used up. For example, kumak 50000
    ''' against rests of 30000 and 40000 consumes the first row fully (check "2", kumak 20000). It
    ''' then takes 20000 from the second row, leaving a rest of 20000 with check "1", and stops. If
    ''' the rows run out first, the leftover amount is left unrecorded.
    ''' </summary>
    Private Sub snbmOutAdd(ByVal Ymd As String, ByVal depositKumak As Double, ByVal snblAuto As Double, ByVal snbmKind As String, Optional ByVal refundChk As Boolean = False, Optional ByVal Hwanbool As Boolean = False)

        Dim aTable As DataTable
        Dim strSql As String

        ' One record is reused for every iteration. Fields not assigned in the loop, such as Auto
        ' and Name, keep their initial values for every inserted row.
        Dim snbmR As New snbmRecord

        Dim kumak As Double = depositKumak

        strSql = " SELECT * FROM snbatchmoney "
        strSql += " WHERE snbm_section = '0' "
        strSql += " AND snbm_kind = '" & SqlText(snbmKind) & "' "
        strSql += " AND snbm_chart = '" & SqlText(_chartInfo.Chart) & "' "
        strSql += " AND snbm_check <> '2' "
        strSql += " AND snbm_depositrest <> 0 "
        strSql += " AND snbm_dc <> '1' "
        strSql += " ORDER BY snbm_itauto ASC, snbm_ymd ASC, snbm_auto ASC "

        aTable = My_SELECT(myCon, strSql, "care")

        If aTable.Rows.Count = 0 Then
            aTable = Nothing
            Return
        End If


        For Each aRow As DataRow In aTable.Rows

            Dim sBlR As snbmRecord = snbmReadFromRs(aRow)

            snbmR.Section = "1"
            ' For a refund-type call, the new rows are marked kind "3" instead of copying the
            ' source row's kind.
            If Hwanbool = True Then
                snbmR.Kind = "3"
            Else
                snbmR.Kind = sBlR.Kind
            End If
            snbmR.itAuto = sBlR.itAuto
            snbmR.Chart = sBlR.Chart
            snbmR.snbmAuto = sBlR.Auto

            ' Seq is computed before this iteration's insert, per source deposit row.
            snbmR.Seq = snbmMaxSeqSeek(sBlR.Auto, "1", sBlR.itAuto, sBlR.Chart)

            snbmR.snblAuto = snblAuto

            snbmR.Ymd = Ymd

            If sBlR.depositRest >= kumak Then
                snbmR.depositKumak = kumak
                snbmR.depositRest = sBlR.depositRest - kumak
                kumak = 0
                If snbmR.depositRest = 0 Then
                    snbmR.Check = "2"
                Else
                    snbmR.Check = "1"
                End If
            Else
                snbmR.depositKumak = sBlR.depositRest
                snbmR.depositRest = 0
                kumak -= sBlR.depositRest
                snbmR.Check = "2"
            End If

            snbmR.inUser = mUsrR.ID


            ' The source row's remaining balance and status are updated before the linked usage
            ' row is written. Check is placed in the SQL unquoted, as "1" or "2".
            strSql = " UPDATE snbatchmoney SET "
            strSql = strSql & " snbm_check = " & snbmR.Check & ", "
            strSql = strSql & " snbm_depositrest = " & snbmR.depositRest & " "
            strSql = strSql & " WHERE snbm_auto = " & sBlR.Auto & " "
            My_EXECUTE(myCon, strSql, "care")

            snbmTableAdd(snbmR)

            ' AutoAuth returns the largest snbm_auto at this moment, which follows the insert just
            ' made by snbmTableAdd. Each source row consumed therefore triggers its own refund
            ' entry.
            If refundChk Then
                sbmoenyAdd(AutoAuth(), "선납금 환불")
            End If

            If kumak = 0 Then
                Exit For
            End If

        Next

        aTable = Nothing

    End Sub

    ''' <summary>
    ''' Writes one snatchmoney row with REPLACE INTO, so a row with an existing key is replaced
    ''' rather than rejected. snbm_dc is always '0', the dc user, dc date and etc columns are blank,
    ''' and snbm_indate is the server time as yyyyMMddHHmmss text.
    ''' </summary>
    Private Shared Sub snbmTableAdd(ByVal snbmR As snbmRecord)

        Dim strSql As String

        strSql = " REPLACE INTO snbatchmoney "
        strSql += " ( snbm_auto, snbm_section, snbm_kind, snbm_itauto, snbm_chart, snbm_snbmauto, snbm_seq, snbm_snblauto, snbm_ymd, snbm_check, snbm_depositkumak, snbm_depositrest, "
        strSql += " snbm_name, snbm_dc, snbm_inuser, snbm_dcuser, snbm_indate, snbm_dcdate, snbm_etc1, snbm_etc2, snbm_etc3, snbm_etc4, snbm_etc5 ) "
        strSql += " VALUES ( "
        strSql += " " & snbmR.Auto & ", '" & SqlText(snbmR.Section) & "', '" & SqlText(snbmR.Kind) & "', " & snbmR.itAuto & ", '" & SqlText(snbmR.Chart) & "', " & snbmR.snbmAuto & ", " & snbmR.Seq & ", " & snbmR.snblAuto & ", '" & SqlText(snbmR.Ymd) & "', "
        strSql += " '" & SqlText(snbmR.Check) & "', " & snbmR.depositKumak & ", " & snbmR.depositRest & ", '" & SqlText(snbmR.Name) & "', '0', '" & SqlText(snbmR.inUser) & "', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '', '', '', '' ) "

        My_EXECUTE(myCon, strSql, "care")

    End Sub

    ''' <summary>
    ''' Returns the highest snbm_auto in the table, or 0 when the table is empty.
    ''' </summary>
    Private Function AutoAuth() As Double

        Dim aTable As DataTable
        Dim strSql As String
        strSql = " SELECT snbm_auto FROM snbatchmoney ORDER BY snbm_auto DESC LIMIT 1 "
        aTable = My_SELECT(myCon, strSql, "care")
        If aTable.Rows.Count = 0 Then
            aTable.Dispose()
            Return 0
        End If
        Return If(aTable?.Rows(0)("snbm_auto"), 0)

    End Function

    ''' <summary>
    ''' Nothing is turned into an empty string before escaping, so unset record fields can be passed
    ''' directly into quoted SQL literals.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function
#End Region

#Region "Print"

    ''' <summary>
    ''' Prepares the vendor-style receipt in _printRecordCare, resets PageCnt to 1 and prints
    ''' landscape through PrintPageCare. Both logos come from the same vendor key resolution.
    ''' </summary>
    Friend Sub YongsuPrintCare2(ByVal Chart As String, ByVal SuName As String, ByVal Kind() As String,
                                ByVal Gigan() As String, ByVal Kumak() As Double,
                                ByVal Ymd As String, ByVal VenName As String, ByVal SaupCode As String,
                                ByVal Ceo As String, ByVal Tel As String, ByVal Address As String,
                                Optional YesNo As Boolean = False, Optional ByVal VenCode As String = "", Optional UserVen As String = "")

        _printRecordCare = New PrintRecordCare

        With _printRecordCare

            .Chart = Chart
            .SuName = SuName
            .Kind = Kind
            .Gigan = Gigan
            .Kumak = Kumak

            .Ymd = Ymd
            .VenName = VenName
            .SaupCode = SaupCode
            .Ceo = Ceo
            .Tel = Tel
            .Address = Address

            .Logo = ReadLogoCare(VenCode, UserVen)
            .logo2 = ReadLogoCare2(VenCode, UserVen)
        End With

        SYesNo = YesNo
        PageCnt = 1
        ' A new PrintDocument is created per call, so the single AddHandler below never stacks
        ' handlers across prints.
        Dim pd As New PrintDocument
        If Not (pd.PrinterSettings Is Nothing) Then
            pd.PrinterSettings = PrintSetting
        End If

        pd.DefaultPageSettings.Landscape = True
        AddHandler pd.PrintPage, AddressOf PrintPageCare
        pd.Print()

    End Sub

    ''' <summary>
    ''' Prepares the simple receipt in _printRecord and prints it through PrintPage. Yuhyung and
    ''' Jongbl codes not listed below leave those fields unset. A sex code other than M or F falls
    ''' back to the current chart's value.
    ''' </summary>
    Friend Sub YongsuPrintCare(ByVal gbNum As String, ByVal Chart As String, ByVal Suname As String,
                               ByVal Yuhyung As String, ByVal Jongbl As String, ByVal Sex As String,
                               ByVal BsCode As String, ByVal Kumak As Double, ByVal Memo As String, Optional ByVal Ymd As String = "", Optional ByVal YesNo As Boolean = False, Optional ByVal Saup As String = "")
        _printRecord = New PrintRecord
        _printRecord.Num = gbNum
        _printRecord.Chart = Chart
        _printRecord.Suname = Suname
        _serviceYmd = Ymd
        SYesNo = YesNo
        ' A non-empty Saup overwrites _chartInfo.Saup, which Read_Logo uses below. The change also
        ' stays on the chart info after this call.
        If Not Saup = "" Then
            _chartInfo.Saup = Saup
        End If

        Select Case Yuhyung
            Case "04"
                _printRecord.Yuhyung = "보       험"
            Case "05"
                _printRecord.Yuhyung = "의 료 급 여"
            Case "06"
                _printRecord.Yuhyung = "일       반"
            Case "07"
                _printRecord.Yuhyung = "자       보"
            Case "08"
                _printRecord.Yuhyung = "산       재"
            Case "09"
                _printRecord.Yuhyung = "보  험 100%"
        End Select

        Select Case Jongbl
            Case "1"
                _printRecord.Jongbl = "1종"
            Case "2"
                _printRecord.Jongbl = "2종"
            Case "4"
                _printRecord.Jongbl = "행려"
            Case "7"
                _printRecord.Jongbl = "2종장애"
            Case "9"
                _printRecord.Jongbl = "노숙자및외국인"
        End Select

        Select Case UCase(Sex)
            Case "M"
                _printRecord.Sex = "남"
            Case "F"
                _printRecord.Sex = "여"
            Case Else
                _printRecord.Sex = _chartInfo.Sex
        End Select

        _printRecord.BsCode = BscodeStr(BsCode)
        _printRecord.Kumak = Kumak
        _printRecord.YoungsuName = Suname

        _printRecord.ListMemo = New List(Of String)

        ' Each CRLF-separated line of the memo becomes one entry in ListMemo.
        Dim aMemo() As String = Split(Memo, vbCrLf)
        If aMemo.Length > 0 Then
            _printRecord.ListMemo.AddRange(aMemo.ToArray)
        End If

        Dim strSql As String
        Dim aTable As DataTable

        ' The header takes its title from kt code '5090' with " 영수증" appended, and falls back to
        ' the default title when that code is absent.
        strSql = " SELECT kt_myung FROM kt WHERE kt_code = '5090' "

        aTable = My_SELECT(myCon, strSql, WSREC.DBDir)

        If aTable.Rows.Count > 0 Then
            _printRecord.Header = Trim(aTable.Rows(0)("kt_myung") & "") & " 영수증"
        Else
            _printRecord.Header = "간병비 영수증"
        End If

        aTable = Nothing

        _printRecord.Logo = Read_Logo()

        Dim pd As New PrintDocument
        If Not (pd.PrinterSettings Is Nothing) Then
            pd.PrinterSettings = PrintSetting
        End If

        pd.DefaultPageSettings.Landscape = True
        AddHandler pd.PrintPage, AddressOf PrintPage
        pd.Print()

    End Sub

    ''' <summary>
    ''' A logo is read only when Saup's numeric value is 1 to 4. For example, "02" gives 2 and is
    ''' queried, while "5" or "" returns Nothing. A missing row or a null image also returns
    ''' Nothing.
    ''' </summary>
    Private Function Read_Logo() As Image
        Dim rtImg As Image = Nothing

        If Val(_chartInfo.Saup) >= 1 And Val(_chartInfo.Saup) <= 4 Then
            Dim strSql As String = " SELECT su_image FROM setup "
            strSql = strSql & " WHERE su_kwamok = '" & SqlText(_chartInfo.Saup) & "' "
            strSql = strSql & " AND su_no = '041' "
            Dim aTable As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)
            If aTable.Rows.Count > 0 Then
                Dim aRow As DataRow = aTable.Rows(0)
                If aRow.IsNull(0) = False Then
                    rtImg = ImgLoad(CType(aRow.Item(0), Byte()))
                End If
            End If
            aTable.Dispose()
            aTable = Nothing
        End If
        Return rtImg
    End Function

    ''' <summary>
    ''' Resolves the vendor key in this order: an explicit VenCode first, then UserVen when the
    ''' user's Bu is "0000", otherwise the user's own Bu. For example, with VenCode "", Bu "0000"
    ''' and UserVen "12", vender_auto '12' is read. Returns Nothing when there is no row or the sign
    ''' column is null.
    ''' </summary>
    Private Function ReadLogoCare(Optional ByVal VenCode As String = "", Optional ByVal UserVen As String = "") As Image
        Dim rtImg As Image = Nothing
        Dim strSql As String

        Dim tmp As String

        tmp = If(Not VenCode = "", VenCode, If(mUsrR.Bu = "0000", UserVen, mUsrR.Bu))
        strSql = " SELECT vender_sign FROM vender "
        strSql = strSql & " WHERE vender_auto = '" & SqlText(tmp) & "' "
        Dim aTable As DataTable = My_SELECT(myCon, strSql, "care")
        If aTable.Rows.Count = 0 Then
            Return rtImg
        End If
        Dim aRow As DataRow = aTable.Rows(0)
        If aRow.IsNull(0) = False Then
            rtImg = ImgLoad(CType(aRow.Item(0), Byte()))
        End If
        aTable = Nothing
        Return rtImg
    End Function
    ''' <summary>
    ''' Uses the same key resolution as ReadLogoCare but reads the second sign column, vender_sign2.
    ''' </summary>
    Private Function ReadLogoCare2(Optional ByVal VenCode As String = "", Optional ByVal UserVen As String = "") As Image
        Dim rtImg As Image = Nothing
        Dim strSql As String

        Dim tmp As String

        tmp = If(Not VenCode = "", VenCode, If(mUsrR.Bu = "0000", UserVen, mUsrR.Bu))
        strSql = " SELECT vender_sign2 FROM vender "
        strSql = strSql & " WHERE vender_auto = '" & SqlText(tmp) & "' "
        Dim aTable As DataTable = My_SELECT(myCon, strSql, "care")
        If aTable.Rows.Count = 0 Then
            Return rtImg
        End If
        Dim aRow As DataRow = aTable.Rows(0)
        If aRow.IsNull(0) = False Then
            rtImg = ImgLoad(CType(aRow.Item(0), Byte()))
        End If
        aTable = Nothing
        Return rtImg
    End Function

    ''' <summary>
    ''' Draws one receipt at offset 0, and a second copy at offset 44 only when Setup118 is empty or
    ''' starts with "2". For example, a value starting with "1" prints one copy. HasMorePages is
    ''' never set, so one page is printed.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Doyn As String
        Doyn = Trim(Strings.Left(WSREC.Setup118, 1))

        Print_DrawBase(e, 0, 1)

        If Doyn = "" Or Doyn = "2" Then
            Print_DrawBase(e, 44, 1)
        End If

    End Sub

    Private Sub PrintPageCare(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Doyn As String
        Doyn = Trim(Strings.Left(WSREC.Setup118, 1))
        ' Unlike PrintPage, both copies are always drawn, whatever the value of Setup118.
        PrintDrawBaseCare(e, 0, 1)

        PrintDrawBaseCare(e, 44, 1)

        ' Pages continue while either copy's cursor still points at an item of Kind. Both are reset on
        ' the last page so the next print starts from the first item.
        If _printRecordCare.Kind.Length - 1 >= YoungSuCnt Or _printRecordCare.Kind.Length - 1 >= YoungSuCnt2 Then
            e.HasMorePages = True
            PageCnt += 1
        Else
            e.HasMorePages = False
            YoungSuCnt = 0
            YoungSuCnt2 = 0
        End If

    End Sub

#End Region
End Class
