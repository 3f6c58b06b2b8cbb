' Shared record structures and helper routines for care billing batches: lookups on the wj, it,
' ich, bsh and doctor tables, readers that turn snbatch, snbatchmoney, snbatchlist, snbaseinfo and
' gb rows into structures, balance sums, a batch save and cancel with audit logs, and input
' handlers for amount and chart text boxes. Reads go through My_SELECT into DataTables, and each
' ReadFromRs/ReadFromDR function copies one DataRow into its structure. Writes go through
' My_EXECUTE, and snbTableAdd and snbTableRemove follow each write they make with a SnbatchLog
' row. Care tables are queried with "care" as the third My_SELECT argument and the other tables
' with WSREC.DBDir, all on myCon. SQL is built by concatenation, with strings passed through
' EscapeSql and numbers inserted directly.
Option Explicit On

Imports cspDrawPrint.FPUTIL
Imports System.Reflection
Imports System.Windows.Forms
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Module modCareList

    ''' <summary>
    ''' Holds one snbatch row field for field, and snbReadFromRs, snbTableAdd and SnbatchLog all use
    ''' the same column set. Because it is a Structure, assigning it copies every field, so changes
    ''' only come back to a caller through ByRef parameters, as in snbTableAdd and snbReadFromAuto.
    ''' </summary>
    Structure snbRecord
        Dim Auto As Double
        Dim itAuto As Double
        Dim Initial As String
        Dim Calculated As String
        Dim careCheck As String
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ymd As String
        Dim Ibymd As String
        Dim Ym As String
        Dim Fymd As String
        Dim Lymd As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String
        Dim Kwamok As String
        Dim Jongbl As String
        Dim Ilsu As Integer
        Dim Chamgo As String
        Dim Dc As String
        Dim inUser As String
        Dim dcUser As String
        Dim inDate As String
        Dim dcDate As String
        Dim Kind As String
        Dim calMethod As String
        Dim calDay As String
        Dim snDay As String
        Dim careKumak As Double         '요양급여 : 총액
        Dim daiperKumak As Double       '기저귀 : 총액
        Dim etcKumak As Double          '기타 : 총액
        Dim careTotal As Double         '합   계
        Dim careRest As Double          '요양급여 : 잔액
        Dim daiperRest As Double        '기저귀 : 잔액
        Dim etcRest As Double           '기타 : 잔액
        Dim guardianName As String
        Dim guardianTel As String
        Dim guardianName2 As String
        Dim guardianTel2 As String
        ''' <summary>
        ''' Whole-number percentages. dcKumakCaculateCare divides them by 100, so 10 means a tenth
        ''' of the matching amount is taken off.
        ''' </summary>
        Dim dcCarePer As Integer
        Dim dcDaiperPer As Integer
        Dim dcEtcPer As Integer
        Dim dcCareKumak As Double
        Dim dcDaiperKumak As Double
        Dim dcEtcKumak As Integer
        Dim baseCareKumak As Double
        Dim baseCareDayKumak As Double
        Dim baseDaiperKumak As Double
        Dim baseDaiperDayKumak As Double
        Dim baseEtcKumak As Double
        Dim baseEtcDayKumak As Double
        ''' <summary>
        ''' snbTableAdd overwrites lastYmd and careLast with "00000000" on every save, so whatever a
        ''' caller puts here is not stored.
        ''' </summary>
        Dim lastYmd As String
        Dim careLast As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String
        Dim Vender As String

        Dim Teymd As String
        Dim teTime As String
        Dim Checked As Boolean
        Dim baseChamgo As String
        Dim Jabo As String      ' 2020-05-31 Inserted..
        Dim Gongsang As String      ' 2020-05-31 Inserted..
        Dim vCode As String

        ''' <summary>
        ''' A structure cannot declare a parameterless constructor, so the Boolean argument is what
        ''' selects this initializer. The flag itself is never read: New snbRecord(False) gets the
        ''' same "0" defaults as True. The plain New snbRecord used by snbReadFromRs skips this
        ''' code, so those fields stay Nothing until a row fills them.
        ''' </summary>
        Public Sub New(BaseSetting As Boolean)
            Initial = "0"
            Calculated = "0"
            careCheck = "0"
            calMethod = "0"
            Jabo = "0"
        End Sub
    End Structure

    ''' <summary>
    ''' Mirrors a snbatchmoney row. The Section value splits the rows: depositRestSeek sums only
    ''' section "0" rows, while snbmMaxSeqSeek numbers only section "1" rows that point to a parent
    ''' through snbmAuto.
    ''' </summary>
    Structure snbmRecord
        Dim Auto As Double
        Dim Section As String
        Dim Kind As String
        Dim itAuto As Double
        Dim Chart As String
        Dim snbmAuto As Double
        Dim Seq As Integer
        Dim snblAuto As Double
        Dim Ymd As String
        Dim Check As String
        Dim depositKumak As Double  '입금 총액
        Dim depositRest As Double   '입금 잔액
        Dim Name As String
        Dim Dc As String
        Dim inUser As String
        Dim dcUser As String
        Dim inDate As String
        Dim dcDate As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Saup As String
        Dim Weibgu As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Sunapgu As String

        ''' <summary>
        ''' With BaseSetting True, Section, Kind and Dc start as "0". snbmReadFromRs builds it this
        ''' way and then overwrites those fields from the row.
        ''' </summary>
        Public Sub New(BaseSetting As Boolean)
            If BaseSetting Then
                Section = "0"
                Kind = "0"
                Dc = "0"
            End If
        End Sub
    End Structure

    ''' <summary>
    ''' Mirrors a snbatchlist row, a child of one snbatch row through snbAuto and numbered by Seq
    ''' within its Section. Each of the three categories has its own cash, card, Dc and SDc parts.
    ''' snblSunapKumakSeek adds the cash, card and Dc parts but leaves out the SDc parts.
    ''' </summary>
    Structure snblRecord
        Dim Auto As Double
        Dim snbAuto As Double
        Dim Section As String
        Dim Seq As Integer
        Dim snAuto As Double
        Dim Snymd As String
        Dim careCheck As String
        Dim Sunapgu As String
        Dim Tongyn As String
        Dim sdcKumak As Double
        Dim careKumak As Double
        Dim daiperKumak As Double
        Dim etcKumak As Double
        Dim careTotal As Double
        Dim careRest As Double
        Dim daiperRest As Double
        Dim etcRest As Double
        Dim depositKumak As Double
        Dim depositRest As Double
        Dim careCashKumak As Double
        Dim careCardKumak As Double
        Dim careDcKumak As Double
        Dim careSDcKumak As Double
        Dim daiperCashKumak As Double
        Dim daiperCardKumak As Double
        Dim daiperDcKumak As Double
        Dim daiperSDcKumak As Double
        Dim etcCashKumak As Double
        Dim etcCardKumak As Double
        Dim etcDcKumak As Double
        Dim etcSDcKumak As Double
        Dim Dc As String
        Dim inUser As String
        Dim dcUser As String
        Dim inDate As String
        Dim dcDate As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String

        Dim CsAuto As Double
        Dim prevCashKumak As Double
        Dim prevCashYongKumak As Double
        Dim prevCardKumak As Double
        Dim prevDcKumak As Double

        ''' <summary>
        ''' Tongyn starts as "N" and the code fields as "0" only when BaseSetting is True.
        ''' snblReadFromDR passes True, then replaces them with the row's values.
        ''' </summary>
        Public Sub New(BaseSetting As Boolean)
            If BaseSetting Then
                Section = "0"
                careCheck = "0"
                Sunapgu = "0"
                Tongyn = "N"
            End If
        End Sub
    End Structure

    ''' <summary>
    ''' The fields down to Vender mirror snbaseinfo columns; baseInfoReadFromDR fills them and
    ''' SaveSBinfoLog writes them. The fields after the separator are not read from that table.
    ''' ibwonYuhyungSeek uses itAuto, Chart, Ibymd, Symd, Eymd and Jabo as query inputs and fills
    ''' Saup, Weibgu, Yuhyung and Jongbl.
    ''' </summary>
    Structure snBaseInfoRecord
        Dim itAuto As Double
        Dim Chart As String
        Dim Ibymd As String
        Dim Ymd As String
        Dim lastYmd As String
        Dim Kind As String
        Dim calMethod As String
        Dim calDay As String
        Dim snDay As String
        Dim careKumak As Double
        Dim careDayKumak As Double
        Dim daiperKumak As Double
        Dim daiperDayKumak As Double
        Dim etcKumak As Double
        Dim etcDayKumak As Double
        Dim guardianName As String
        Dim guardianTel As String
        Dim guardianName2 As String
        Dim guardianTel2 As String
        Dim dcCarePer As Long
        Dim dcDaiperPer As Long
        Dim dcEtcPer As Long
        Dim Chamgo As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim Vender As String
        '================================
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String
        Dim Jumin As String
        Dim Symd As String
        Dim Eymd As String
        Dim Snymd As String
        Dim Teymd As String
        Dim teTime As String
        Dim Saup As String
        Dim Weibgu As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Jongbl As String
        Dim Ym As String
        Dim Kwamok As String
        Dim Jabo As String

        ''' <summary>
        ''' Jabo "0" makes ibwonYuhyungSeek take its ch_jabo &lt; '1' branch unless a caller sets it
        ''' to "1" first.
        ''' </summary>
        Public Sub New(BaseSetting As Boolean)
            If BaseSetting Then
                Jabo = "0"
                calMethod = "0"
            End If
        End Sub
    End Structure

    Structure Bank
        Dim Code As String
        Dim Branch As String
        Dim Name As String
        Dim Number As String
    End Structure

    ''' <summary>
    ''' Filled by ijR_Setting. opAuto and NotYeyak are not set there, so they keep their default
    ''' values.
    ''' </summary>
    Structure InjukRecord
        Dim opAuto As Integer
        Dim NotYeyak As Boolean
        Dim Saup As String
        Dim Chart As String
        Dim Suname As String
        Dim Yuhyung As String
        Dim Sex As String
        Dim Age As String
        Dim Birthday As String
        Dim Bohoja As String
        Dim Ibymd As String
        Dim Teymd As String
        Dim bsCode As String
        Dim Jinchal As String
        Dim Weibgu As String  '1=입원, 2=퇴원
    End Structure

    Structure PrintRecord
        Dim Num As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Suname As String
        Dim Jongbl As String
        Dim Sex As String
        Dim BsCode As String
        Dim Kumak As Double
        Dim YoungsuName As String
        Dim Header As String
        Dim ListMemo As List(Of String)
        Dim Logo As Image           '로고
    End Structure

    Structure PrintRecordCare
        Dim Chart As String
        Dim SuName As String
        Dim Kind() As String
        Dim Gigan() As String
        Dim Kumak() As Double
        Dim Ymd As String
        Dim VenName As String
        Dim SaupCode As String
        Dim Ceo As String
        Dim Tel As String
        Dim Address As String
        Dim Logo As Image           '로고
        Dim logo2 As Image
    End Structure

    Structure careKumakRecord
        Dim Kumak As Double
        Dim cashKumak As Double
        Dim cardKumak As Double
        Dim dcKumak As Double
        Dim sdcKumak As Double
        Dim snKumak As Double
        Dim depositKumak As Double
        Dim depositRest As Double
        Dim restKumak As Double
    End Structure

    ''' <summary>
    ''' Keeps one careKumakRecord for each category and one for the total, each with its own split
    ''' into cash, card, dc, sdc, deposit and rest.
    ''' </summary>
    Structure careSunapRecord
        Dim Ymd As String
        Dim Chart As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim Ibymd As String
        Dim bsCode As String
        Dim careR As careKumakRecord
        Dim daiperR As careKumakRecord
        Dim etcR As careKumakRecord
        Dim totalR As careKumakRecord
        Dim Ym As String
        Dim Fymd As String
        Dim Lymd As String
        Dim Chamgo As String
        Dim Username As String
        Dim Vender As String
    End Structure

    '========================================================================================
    '
    '       가불금내역 record structure
    '
    '========================================================================================
    Structure gbRecord
        Dim Auto As Integer
        Dim Ymd As String
        Dim Num As String
        Dim Gubun As String
        Dim Time As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jongbl As String
        Dim Suname As String
        Dim Sex As String
        Dim BsCode As String
        Dim InTongjang As Double
        Dim Inkumak As Double
        Dim InkumakCard As Double
        Dim inkumakDc As Double
        Dim Inuser As String
        Dim Hbkumak As Double
        Dim Hbuser As String
        Dim Memo As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Vender As String

        Dim Saup As String
        Dim UserVender As String
    End Structure

    Structure ibwonRecord
        Dim itAuto As Double
        Dim Chart As String
        Dim Ibymd As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String
        Dim TeYmd As String
        Dim oCheck As Boolean
    End Structure

    Structure snChartInfoRecord
        Dim itAuto As Double
        Dim Check As String
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim Ibymd As String
        Dim bsCode As String
        Dim Jumin As String
        Dim checkNO As String
        Dim cashYongGubun As String
        Dim sPinYn As String
        Dim Teymd As String
        Dim advanceKumak As Double
        Dim restKumak As Double
        Dim careRest As Double
        Dim itChamgo As String
        Dim Jongbl As String
    End Structure

    Structure snKumakRecord
        Dim orestKumak As Double
        Dim snKumak As Double
        Dim cashKumak As Double
        Dim cashYongKumak As Double
        Dim cardKumak As Double
        Dim dcKumak As Double
        Dim restKumak As Double
        Dim advanceRest As Double
        Dim advanceMinusKumak As Double
        Dim sdcKumak As Double
    End Structure

    Structure snRecord
        Dim JobGubun As Integer     ' treat : 1 ch: 2 
        Dim btnGubun As Integer     '저장[void] 중간[외래] 최종[퇴원]
        '-------------------------------------------------------------------------------------- Sun_batch table
        Dim Saup As String
        Dim Weibgu As String
        Dim Chart As String
        Dim Suname As String
        Dim Yuhyung As String
        Dim Jinchal As String           'mKind.snb_division
        Dim drgCode As String           '진료과
        Dim bsCode As String
        Dim Jongbl As String
        Dim Snymd As String
        Dim Symd As String          '최초청구일
        Dim Eymd As String          '최종청구일
        Dim Ilsu As String
        Dim Gonghyu As String           '공상 있을때 "1"
        Dim Sunapgu As String           'snl_jasutype ='0'
        Dim Magamgu As String           '미감면(으로) 체크 
        Dim Jymd As String         ' snl_jasudate  
        Dim JAuto As Double
        Dim chongKumak As Double            '총진료비 /  source에 '총진료비' 값으로 없음.
        Dim chungKumak As Double
        Dim BoninKumak As Double            '본인금액(공상에서 본인금액)
        Dim bigupKumak As Double
        Dim WonsunapKumak As Double         '본인금액- 본인완납 = 실진료비
        Dim Cash As Double
        Dim Card As Double
        Dim misuKumak As Double
        Dim misuSayu As String
        Dim dcKumak As Double
        Dim dcSayu As String
        Dim Hbymd As String
        Dim hbkumak As Double
        Dim hbSayu As String
        Dim DutyYn As String
        Dim GongAmt As Double
        Dim Vat As Double
        Dim MisuTot As Double
        Dim cashYongKumak As Double
        Dim cashYongGubun As String
        Dim sPinYn As String
        Dim sinbunNum As String
        Dim NotNapbu As String
        '-------------------------------------------------------------------------------------- Sun tongjang table 
        Dim Tongyn As String            ' 2020-03-03 Not. always "N"
        Dim TongJangNum As String
        Dim TongInname As String
        Dim TongInymd As String
        Dim TongBank As String
        Dim TongAccount As String
        Dim TongAcctName As String
        Dim TongKumak As String
        '-------------------------------------------------------------------------------------- Sun_batch_ki table 
        Dim KiCash As Double        ' 기존금액 현금총액 
        Dim KiCard As Double        '                카드
        Dim kiMisu As Double
        Dim KiDc As Double
        Dim kiHb As Double          '                디씨( 할인 )       
        Dim KiCashYong As Double    ' 선택(실진료비)금액 "
        Dim jangKumak As Double        '  시설장려금
        Dim daebulKumak As Double       '  대불금액
        Dim SanghanKumak As Double  '  상한제 체크.. 본인부담상한제 ?
        Dim all100 As Double        ' 전액면제..
        Dim Chong As Double         ' 기존금액 총액
        Dim bChung As Double        ' 주보호자 청구금액
        Dim aChong As Double
        Dim bChong As Double        ' 환자인 경우..
        Dim jiwonKumak As Double
        Dim pregKumak As Double     ' 산전금액
        Dim pregBigup As Double     ' 산전급여(본인부담액과 관련 없음)
        Dim drugMargin As Double
        Dim sChong As Double
        '------------------------------------------------------------------------
        Dim User As String
        Dim Chamgo As String
        Dim CashAuth As Integer
        Dim CardAuth As Boolean
        Dim AuthMsg As Boolean
        Dim AuthPrint As Boolean
        Dim ComputerName As String
        Dim RePrint As Integer
        Dim CashYongNum As String

        Dim advanceMinusKumak As Double
        Dim addBigup As Integer
    End Structure
#Region " Module Variable "
    ''' <summary>
    ''' A single module-wide value shared by every form in the assembly. restKumakSeek applies it as
    ''' a vendor filter unless it is empty or "0000", so a form that changes it changes the totals
    ''' other forms get.
    ''' </summary>
    Friend VenCode As String
#End Region

#Region " Print Setting "
    Friend PageCnt As Integer
    ''' <summary>
    ''' When True, restKumakSeek also counts rows whose snb_vender is '9999' along with VenCode's
    ''' own rows.
    ''' </summary>
    Friend ChkUnKonwnVal As Boolean = False
    Friend PrintSetting As System.Drawing.Printing.PrinterSettings = Nothing

#End Region

    ''' <summary>
    ''' Doubles every backslash and every single quote so the text can sit inside a single-quoted
    ''' SQL literal. The queries use MySQL syntax (IFNULL, LIMIT, DATE_FORMAT, REPLACE INTO), where
    ''' a backslash inside quotes starts an escape. For example, the input O'K\1 becomes O''K\\1.
    ''' Concatenating with "" turns Nothing or DBNull into an empty string first.
    ''' </summary>
    Private Function EscapeSql(Value As Object) As String
        Return Replace(Replace(Value & "", "\", "\\"), "'", "''")
    End Function

#Region " 인적사항 값 가져오기 "


    ''' <summary>
    ''' Fills ijR in up to three steps: name, sex, birthday and Yuhyung from wj, then the it/ich row
    ''' covering Ymd, then the latest bsh row. It returns False for a blank chart or a missing wj
    ''' row, and the latter also shows a message. Otherwise it returns True, and Weibgu tells
    ''' whether a covering ich row was found ("1") or not ("2").
    ''' </summary>
    Friend Function ijR_Setting(Chart As String, Ymd As String, ByRef ijR As InjukRecord) As Boolean
        ' Resets every field to its default so nothing from an earlier call survives an early
        ' return, or a second lookup that finds nothing.
        ijR = Nothing
        If Trim(Chart) = "" Then Return False

        ' The subquery takes the newest bh_yuhyung with bh_chymd on or before Ymd. Dates are
        ' compared as text, so they must all have the same zero-padded width for text order to
        ' match date order.
        Dim SqlStr As String = " SELECT wj_chart, wj_suname, wj_jinchal, wj_sex, wj_birthday, " &
                               "(SELECT bh_yuhyung FROM bh WHERE bh_chart = wj_chart AND bh_chymd <= '" & EscapeSql(Ymd) & "' ORDER BY bh_chymd DESC LIMIT 1) yuhyung FROM wj "

        SqlStr &= " WHERE wj_chart = '" & EscapeSql(Chart) & "'"
        Dim tDtb As DataTable = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count > 0 Then
            With tDtb.Rows(0)
                ijR.Chart = Trim(.Item("wj_chart") & "")
                ijR.Suname = Trim(.Item("wj_suname") & "")
                ijR.Sex = Trim(.Item("wj_sex") & "")
                ijR.Birthday = Trim(.Item("wj_birthday") & "")
                ' Val reads the leading number in the first three characters of AgeCalculate's
                ' result, and gives 0 if they do not start with a digit. Age is a String, so the
                ' number is stored as text.
                ijR.Age = Val(Microsoft.VisualBasic.Left(AgeCalculate(Ymd, ijR.Birthday), 3))
                ijR.Jinchal = Trim(.Item("wj_jinchal") & "")
                ijR.Yuhyung = Trim(.Item("yuhyung") & "")
            End With
        Else
            Msg("인적사항이 존재하지 않습니다.")
            tDtb.Dispose()
            Return False
        End If
        tDtb.Dispose()

        ' Looks for an it row for this chart that begins on or before Ymd, joined to an ich row
        ' whose start is on or before Ymd and whose end is empty or on or after Ymd. Rows with
        ' ch_jabo of '1' or higher are left out. The newest start comes first, so row 0 is the
        ' most recent change that covers the date.
        SqlStr = " SELECT it_ibymd, it_teymd, it_guardianname, ch_yuhyung FROM it, ich "
        SqlStr &= " WHERE it_auto = ch_itauto "
        SqlStr &= " AND it_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND it_ibymd <= '" & EscapeSql(Ymd) & "' "
        SqlStr &= " AND (ch_startymd <= '" & EscapeSql(Ymd) & "' "
        SqlStr &= "      AND (ch_endymd = '' OR ch_endymd >= '" & EscapeSql(Ymd) & "') "
        SqlStr &= "     ) "
        SqlStr &= " AND ch_jabo < '1' "
        SqlStr &= " ORDER BY ch_startymd DESC "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count > 0 Then
            With tDtb.Rows(0)
                ijR.Ibymd = Trim(.Item("it_ibymd") & "")
                ijR.Teymd = Trim(.Item("it_teymd") & "")
                ijR.Bohoja = Trim(.Item("it_guardianname") & "")
                ' The ich value replaces the Yuhyung taken from bh, so bh only decides Yuhyung
                ' when no covering row exists.
                ijR.Yuhyung = Trim(.Item("ch_yuhyung") & "")
                ijR.Weibgu = "1"

                ' The first table is released before the variable is reused for the bsh query.
                tDtb.Dispose()
                tDtb = Nothing

                ' Takes the newest bsh row for this admission date dated on or before Ymd. When
                ' one exists, its Jinchal replaces the wj value. When none exists, the wj Jinchal
                ' stays and bsCode stays empty.
                SqlStr = " SELECT bsh_jinchal, bsh_bscode FROM bsh "
                SqlStr &= " WHERE bsh_chart = '" & EscapeSql(Chart) & "' "
                SqlStr &= " AND bsh_ibymd = '" & EscapeSql(ijR.Ibymd) & "' "
                SqlStr &= " AND bsh_ymd <= '" & EscapeSql(Ymd) & "' "
                SqlStr &= " ORDER BY bsh_ymd DESC "
                tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
                If tDtb.Rows.Count > 0 Then
                    ijR.Jinchal = Trim(tDtb.Rows(0).Item("bsh_jinchal") & "")
                    ijR.bsCode = Trim(tDtb.Rows(0).Item("bsh_bscode") & "")
                End If
            End With
        Else
            ' No covering row means Weibgu "2", and Ibymd, Teymd, Bohoja and bsCode stay empty.
            ijR.Weibgu = "2"
        End If
        ' Releases whichever table is current: the bsh result, or the empty it/ich result.
        If Not tDtb Is Nothing Then tDtb.Dispose()
        tDtb = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Copies one DataRow into a new snbRecord. The row may come from a query that selects only
    ''' some columns.
    ''' </summary>
    Friend Function snbReadFromRs(ByVal drc As DataRow) As snbRecord
        Dim snbR As New snbRecord
        With drc
            ' Returns Nothing for a column the row lacks. String fields then become "" through the
            ' & "" idiom, and numeric fields become 0. A column that is present but holds DBNull
            ' is assigned straight to a numeric field, so numeric columns must hold values.
            Dim valStr = Function(Str As String) As Object
                             If .Table.Columns.Contains(Str) Then
                                 Return .Item(Str)
                             Else
                                 Return Nothing
                             End If

                         End Function

            snbR.Auto = valStr("snb_auto")
            snbR.itAuto = valStr("snb_itauto")
            snbR.Initial = Trim(valStr("snb_initial") & "")
            snbR.Calculated = Trim(valStr("snb_calculated") & "")
            snbR.careCheck = Trim(valStr("snb_carecheck") & "")
            snbR.Saup = Trim(valStr("snb_saup") & "")
            snbR.Weibgu = Trim(valStr("snb_weibgu") & "")
            snbR.Chart = Trim(valStr("snb_chart") & "")
            snbR.Yuhyung = Trim(valStr("snb_yuhyung") & "")
            snbR.Jinchal = Trim(valStr("snb_jinchal") & "")
            snbR.Ymd = Trim(valStr("snb_ymd") & "")
            snbR.Ibymd = Trim(valStr("snb_ibymd") & "")
            snbR.Jabo = Trim(valStr("snb_jabo") & "")
            snbR.Ym = Trim(valStr("snb_ym") & "")
            snbR.Fymd = Trim(valStr("snb_fymd") & "")
            snbR.Lymd = Trim(valStr("snb_lymd") & "")
            snbR.Suname = Trim(valStr("snb_suname") & "")
            snbR.Sex = Trim(valStr("snb_sex") & "")
            ' Age is assigned without trimming; if the column is missing, it stays Nothing instead
            ' of "". EscapeSql turns that Nothing into "" when the record is saved or logged.
            snbR.Age = valStr("snb_age")
            ' Strips the slashes that BscodeStr adds, so "123/4567/89" is stored as "123456789".
            snbR.bsCode = Replace(Trim(valStr("snb_bscode") & ""), "/", "")
            snbR.Kwamok = Trim(valStr("snb_kwamok") & "")
            snbR.Jongbl = Trim(valStr("snb_jongbl") & "")
            snbR.Ilsu = valStr("snb_ilsu")
            snbR.Chamgo = Trim(valStr("snb_chamgo") & "")
            snbR.Dc = Trim(valStr("snb_dc") & "")
            snbR.inUser = Trim(valStr("snb_inuser") & "")
            snbR.dcUser = Trim(valStr("snb_dcuser") & "")
            snbR.inDate = Trim(valStr("snb_indate") & "")
            snbR.dcDate = Trim(valStr("snb_dcdate") & "")
            snbR.Kind = Trim(valStr("snb_kind") & "")
            snbR.calMethod = Trim(valStr("snb_calmethod") & "")
            snbR.calDay = Trim(valStr("snb_calday") & "")
            snbR.snDay = Trim(valStr("snb_snday") & "")
            snbR.careKumak = valStr("snb_carekumak")
            snbR.daiperKumak = valStr("snb_daiperkumak")
            snbR.etcKumak = valStr("snb_etckumak")
            snbR.careTotal = valStr("snb_caretotal")
            snbR.careRest = valStr("snb_carerest")
            snbR.daiperRest = valStr("snb_daiperrest")
            snbR.etcRest = valStr("snb_etcrest")
            snbR.guardianName = Trim(valStr("snb_guardianname") & "")
            snbR.guardianTel = Trim(valStr("snb_guardiantel") & "")
            snbR.guardianName2 = Trim(valStr("snb_guardianname2") & "")
            snbR.guardianTel2 = Trim(valStr("snb_guardiantel2") & "")
            snbR.dcCarePer = valStr("snb_dccareper")
            snbR.dcDaiperPer = valStr("snb_dcdaiperper")
            snbR.dcEtcPer = valStr("snb_dcetcper")
            snbR.dcCareKumak = valStr("snb_dccarekumak")
            snbR.dcDaiperKumak = valStr("snb_dcdaiperkumak")
            snbR.dcEtcKumak = valStr("snb_dcetckumak")
            snbR.baseCareKumak = valStr("snb_basecarekumak")
            snbR.baseCareDayKumak = valStr("snb_basecaredaykumak")
            snbR.baseDaiperKumak = valStr("snb_basedaiperkumak")
            snbR.baseDaiperDayKumak = valStr("snb_basedaiperdaykumak")
            snbR.baseEtcKumak = valStr("snb_baseetckumak")
            snbR.baseEtcDayKumak = valStr("snb_baseetcdaykumak")
            snbR.lastYmd = Trim(valStr("snb_lastymd") & "")
            snbR.careLast = Trim(valStr("snb_carelast") & "")
            snbR.Etc1 = Trim(valStr("snb_etc1") & "")
            snbR.Etc2 = Trim(valStr("snb_etc2") & "")
            snbR.Etc3 = Trim(valStr("snb_etc3") & "")
            snbR.Etc4 = Trim(valStr("snb_etc4") & "")
            snbR.Etc5 = Trim(valStr("snb_etc5") & "")
            snbR.Etc6 = Trim(valStr("snb_etc6") & "")
            snbR.Etc7 = Trim(valStr("snb_etc7") & "")
            snbR.Etc8 = Trim(valStr("snb_etc8") & "")
            snbR.Etc9 = Trim(valStr("snb_etc9") & "")
            snbR.Etc10 = Trim(valStr("snb_etc10") & "")
            snbR.Vender = Trim(valStr("snb_vender") & "")
        End With
        ' Etc6 to Etc10 are read here as well, so a record loaded by this function and saved again
        ' through snbTableAdd keeps them.
        Return snbR

    End Function

    ''' <summary>
    ''' Prepares amount text boxes. "Min|Max" is written into each control's Tag, for example
    ''' "0|99999999" for (0, 99999999), and the KeyPress handler reads it back. TextBoxX controls
    ''' are cast to Control to reach the standard KeyPress and TextChanged events. Other control
    ''' types still get the Tag but no handlers. Calling this twice on one box attaches the handlers
    ''' twice.
    ''' </summary>
    Friend Sub TxtCashEvent(MinValue As Decimal, MaxValue As Decimal, ParamArray TxtObj() As Object)
        For Each Obj As Object In TxtObj
            Obj.Tag = MinValue & "|" & MaxValue
            If TypeOf Obj Is TextBox Then
                Dim TxtCash As TextBox = Obj
                AddHandler TxtCash.KeyPress, AddressOf TxtCash_KeyPress
                AddHandler TxtCash.TextChanged, AddressOf TxtCash_TextChanged
            ElseIf TypeOf Obj Is DevComponents.DotNetBar.Controls.TextBoxX Then
                Dim TxtCash As DevComponents.DotNetBar.Controls.TextBoxX = Obj
                AddHandler CType(TxtCash, Control).KeyPress, AddressOf TxtCash_KeyPress
                AddHandler CType(TxtCash, Control).TextChanged, AddressOf TxtCash_TextChanged
            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds the text from each key itself instead of letting the box insert the character, so it
    ''' can enforce the Tag range and keep thousands separators.
    ''' </summary>
    Private Sub TxtCash_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Read-only boxes keep normal key handling.
        If sender.ReadOnly = True Then Exit Sub

        ' Backspace passes straight through, and any other key that is neither a digit nor "-" is
        ' dropped.
        If e.KeyChar = Convert.ToChar(Keys.Back) Then
            '뒤로가기는 무조건 허용
            Exit Sub
        ElseIf Not Char.IsDigit(e.KeyChar) And e.KeyChar & "" <> "-" Then
            e.Handled = True
            Exit Sub
        End If
        ' Any exception is swallowed, such as CDec overflowing on a very long run of digits.
        ' e.Handled is already True by then, so the key is just lost.
        Try
            Dim sIndex As Integer = sender.SelectionStart
            Dim sLen As Integer = sender.SelectionLength
            Dim TagStr() As String = Split(sender.Tag, "|")
            Dim MinValue As Decimal = Val(TagStr(0))
            Dim MaxValue As Decimal = 0
            ' Without a "|" in the Tag, MaxValue stays 0, so any positive amount fails the range
            ' check and is not applied.
            If TagStr.Length = 2 Then MaxValue = Val(TagStr(1))

            ' A minus sign only has an effect when MinValue is below zero. It then toggles the
            ' sign: a leading "-" is removed, or one is added if the negated value still meets
            ' MinValue, or if the text is not yet numeric, such as empty text becoming "-". The
            ' key itself is always suppressed.
            If e.KeyChar & "" = "-" Then
                If MinValue < 0 Then
                    If Left(sender.Text, 1) = "-" Then
                        sender.Text = Mid(sender.Text, 2)
                        sender.SelectionStart = Math.Max(sIndex - 1, 0)
                    Else
                        Dim tVal As String = e.KeyChar & sender.Text
                        If IsNumeric(tVal) Then
                            If CDec(tVal) >= MinValue Then
                                sender.Text = e.KeyChar & sender.Text
                                sender.SelectionStart = sIndex + 1
                            End If
                        Else
                            sender.Text = e.KeyChar & sender.Text
                            sender.SelectionStart = sIndex + 1
                        End If
                    End If
                End If
                e.Handled = True
                Exit Sub
            Else
                e.Handled = True
            End If

            ' The new text is the part before the selection, the typed digit, and the part after
            ' the selection, with commas removed. Selected characters are therefore replaced.
            ' Typing "5" at the end of "1,234" gives Nv "12345", shown as "12,345".
            Dim Ov As String = sender.Text
            Dim F As String = Left(Ov, sIndex)
            Dim B As String = Mid(Ov, sIndex + sLen + 1)
            Dim Nv As String = Replace(F & e.KeyChar & B, ",", "")
            If IsNumeric(Nv) Then
                ' The formatted text is applied only when the value is within the Tag range.
                ' Otherwise the box keeps its old text.
                If CDec(Nv) >= MinValue And CDec(Nv) <= MaxValue Then
                    sender.Text = Format(CDec(Nv), "#,##0")
                End If
                ' Moves the caret one extra place when the new digit count creates a new comma
                ' group. "123" plus "4" gives Nv "1234": its length is 4, above 3, and 4 Mod 3 =
                ' 1, so the caret goes to 5, the end of "1,234". The negative branch counts the
                ' "-" in the length, which is why its test is Mod 3 = 2.
                If Left(Nv, 1) = "-" Then
                    If Nv.Length > 4 And Nv.Length Mod 3 = 2 Then
                        sender.SelectionStart = Len(F & e.KeyChar) + 1
                    Else
                        sender.SelectionStart = Len(F & e.KeyChar)
                    End If
                Else
                    If Nv.Length > 3 And Nv.Length Mod 3 = 1 Then
                        sender.SelectionStart = Len(F & e.KeyChar) + 1
                    Else
                        sender.SelectionStart = Len(F & e.KeyChar)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reformats text that arrives without going through KeyPress, such as pasted or assigned text.
    ''' Numeric text is regrouped with "#,##0", which drops any fraction. Non-numeric text is
    ''' cleared, except for a lone "-", which is kept so a negative number can still be typed.
    ''' </summary>
    Private Sub TxtCash_TextChanged(sender As Object, e As EventArgs)
        Dim bonus As Integer
        ' A leading comma is removed and bonus becomes -1, so the caret moves back one place to
        ' stay after the same character. Otherwise bonus stays at its default of 0.
        If Left(sender.Text, 1) = "," Then
            sender.Text = Mid(sender.Text, 2)
            bonus = -1
        End If
        If IsNumeric(sender.Text) Then
            Dim sIndex As Integer = sender.SelectionStart + bonus
            sender.Text = Format(CDec(sender.Text), "#,##0")
            If sIndex >= 0 Then
                sender.SelectionStart = sIndex
            End If
        Else
            If sender.Text <> "-" Then sender.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Returns the Jinchal of the newest bsh row for this itAuto, chart and admission date dated on
    ''' or before Fymd. The matching bscode is returned through bsCode, and both are "" when no row
    ''' matches.
    ''' </summary>
    Friend Function ibwonJinchalSeek(itAuto As Double, Chart As String, Ibymd As String, Fymd As String, ByRef bsCode As String) As String

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT bsh_jinchal, bsh_bscode FROM bsh "
        SqlStr &= " WHERE bsh_itauto = " & itAuto & " "
        SqlStr &= " AND bsh_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND bsh_ibymd = '" & EscapeSql(Ibymd) & "' "
        SqlStr &= " AND bsh_ymd <= '" & EscapeSql(Fymd) & "' "
        SqlStr &= " ORDER BY bsh_ymd DESC "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count = 0 Then
            bsCode = ""
            Return ""
        End If
        bsCode = Trim(tDtb.Rows(0).Item("bsh_bscode") & "")
        ibwonJinchalSeek = Trim(tDtb.Rows(0).Item("bsh_jinchal") & "")
        tDtb = Nothing

    End Function

    ''' <summary>
    ''' Returns 0 for anything IsNumeric rejects, including Nothing, DBNull and "". Grouped text
    ''' such as "1,234" passes IsNumeric under a culture whose group separator is a comma, and
    ''' converts to 1234.
    ''' </summary>
    Friend Function tVal(Value As Object) As Decimal

        If IsNumeric(Value) Then
            tVal = Value
        Else
            tVal = 0
        End If

    End Function

    ''' <summary>
    ''' Inserts slashes after the 3rd and 7th characters, so "123456789" becomes "123/4567/89". Any
    ''' other length after trimming, including empty input, gives "". snbReadFromRs strips these
    ''' slashes back out.
    ''' </summary>
    Friend Function BscodeStr(BsCode As String) As String

        BsCode = Trim(BsCode)

        If Len(BsCode) = 9 Then
            BscodeStr = Left(BsCode, 3) & "/" & Mid(BsCode, 4, 4) & "/" & Mid(BsCode, 8, 2)
        Else
            BscodeStr = ""
        End If

    End Function

    ''' <summary>
    ''' Adds the three rest columns of snbatch rows for the chart that are not cancelled (snb_dc not
    ''' '1'), limited to VenCode's vendor unless VenCode is empty or "0000". sIndex picks the date
    ''' filter. With 1, snb_ymd is compared to Yy. With 3, rows are also limited to the Ibymd
    ''' admission date. With any other value, including 2, the first four characters of snb_ym are
    ''' compared to Yy. dayPlus makes the Yy bound inclusive, and a blank Yy drops the date filter.
    ''' </summary>
    Friend Function restKumakSeek(Chart As String, ByRef careRest As Double, Optional Yy As String = "", Optional sIndex As Integer = 0, Optional dayPlus As Boolean = False, Optional ByRef daiperRest As Double = 0, Optional ByRef etcRest As Double = 0, Optional Ibymd As String = "") As Double

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT IFNULL(SUM(snb_carerest), 0) AS carerest, IFNULL(SUM(snb_daiperrest), 0) AS daiperrest, IFNULL(SUM(snb_etcrest), 0) AS etcrest FROM snbatch "
        SqlStr &= " WHERE snb_chart = '" & EscapeSql(Chart) & "' "
        If VenCode <> "" And VenCode <> "0000" Then
            If ChkUnKonwnVal Then
                SqlStr &= " AND snb_vender in ('" & EscapeSql(VenCode) & "', '9999') "
            Else
                SqlStr &= " AND snb_vender = '" & EscapeSql(VenCode) & "' "
            End If
        End If
        ' With sIndex 1 or 3, Yy must be a full date so the comparison with snb_ymd orders
        ' correctly. With every other sIndex, Yy must be a four-character year.
        Select Case sIndex
            Case 1    '입원일자
                If Trim(Yy) <> "" Then
                    If dayPlus Then
                        SqlStr &= " AND snb_ymd <= '" & EscapeSql(Yy) & "' "
                    Else
                        SqlStr &= " AND snb_ymd < '" & EscapeSql(Yy) & "' "
                    End If
                End If
            Case 3    '해당건별
                SqlStr &= " AND snb_ibymd = '" & EscapeSql(Ibymd) & "' "
                If Trim(Yy) <> "" Then
                    If dayPlus Then
                        SqlStr &= " AND snb_ymd <= '" & EscapeSql(Yy) & "' "
                    Else
                        SqlStr &= " AND snb_ymd < '" & EscapeSql(Yy) & "' "
                    End If
                End If
            Case Else
                If Trim(Yy) <> "" Then
                    If dayPlus Then
                        SqlStr &= " AND LEFT(snb_ym, 4) <= '" & EscapeSql(Yy) & "' "
                    Else
                        SqlStr &= " AND LEFT(snb_ym, 4) < '" & EscapeSql(Yy) & "' "
                    End If
                End If
        End Select
        SqlStr &= " AND snb_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        ' An aggregate without GROUP BY returns one row even when nothing matches, and IFNULL
        ' turns the sums into 0. This empty-table branch is only a fallback.
        If tDtb.Rows.Count = 0 Then
            careRest = 0
            daiperRest = 0
            etcRest = 0
            Return 0
        Else
            With tDtb.Rows(0)
                ' sIndex 2 returns each category in its own ByRef parameter, and the function
                ' result is careRest alone. Any other value puts the sum of all three into
                ' careRest and clears the other two. Rests of 100, 20 and 5 give 125 from sIndex
                ' 0, but 100 (with 20 and 5 in the parameters) from sIndex 2. Column names are
                ' looked up without regard to case, so "careRest" finds the alias carerest.
                Select Case sIndex
                    Case 2  '각 분류별
                        careRest = .Item("careRest")
                        daiperRest = .Item("daiperRest")
                        etcRest = .Item("etcRest")
                    Case Else
                        careRest = .Item("careRest") + .Item("daiperRest") + .Item("etcRest")
                        daiperRest = 0
                        etcRest = 0
                End Select
                Return careRest
            End With
        End If

    End Function

    ''' <summary>
    ''' Works like restKumakSeek, with the same sIndex, Yy, dayPlus and Ibymd handling, but with no
    ''' vendor filter. Its totals cover the chart's batches for every vendor regardless of VenCode
    ''' and ChkUnKonwnVal.
    ''' </summary>
    Friend Function restKumakSeekAll(Chart As String, ByRef careRest As Double, Optional Yy As String = "", Optional sIndex As Integer = 0, Optional dayPlus As Boolean = False, Optional ByRef daiperRest As Double = 0, Optional ByRef etcRest As Double = 0, Optional Ibymd As String = "") As Double

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT IFNULL(SUM(snb_carerest), 0) AS carerest, IFNULL(SUM(snb_daiperrest), 0) AS daiperrest, IFNULL(SUM(snb_etcrest), 0) AS etcrest FROM snbatch "
        SqlStr &= " WHERE snb_chart = '" & EscapeSql(Chart) & "' "
        Select Case sIndex
            Case 1    '입원일자
                If Trim(Yy) <> "" Then
                    If dayPlus Then
                        SqlStr &= " AND snb_ymd <= '" & EscapeSql(Yy) & "' "
                    Else
                        SqlStr &= " AND snb_ymd < '" & EscapeSql(Yy) & "' "
                    End If
                End If
            Case 3    '해당건별
                SqlStr &= " AND snb_ibymd = '" & EscapeSql(Ibymd) & "' "
                If Trim(Yy) <> "" Then
                    If dayPlus Then
                        SqlStr &= " AND snb_ymd <= '" & EscapeSql(Yy) & "' "
                    Else
                        SqlStr &= " AND snb_ymd < '" & EscapeSql(Yy) & "' "
                    End If
                End If
            Case Else
                If Trim(Yy) <> "" Then
                    If dayPlus Then
                        SqlStr &= " AND LEFT(snb_ym, 4) <= '" & EscapeSql(Yy) & "' "
                    Else
                        SqlStr &= " AND LEFT(snb_ym, 4) < '" & EscapeSql(Yy) & "' "
                    End If
                End If
        End Select
        SqlStr &= " AND snb_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            careRest = 0
            daiperRest = 0
            etcRest = 0
            Return 0
        Else
            With tDtb.Rows(0)
                Select Case sIndex
                    Case 2  '각 분류별
                        careRest = .Item("careRest")
                        daiperRest = .Item("daiperRest")
                        etcRest = .Item("etcRest")
                    Case Else
                        careRest = .Item("careRest") + .Item("daiperRest") + .Item("etcRest")
                        daiperRest = 0
                        etcRest = 0
                End Select
                Return careRest
            End With
        End If

    End Function

    ''' <summary>
    ''' Reads the it row for the chart and admission date and returns it_teymd, with name, bscode,
    ''' jumin and time in the ByRef parameters. All outputs are cleared first, so a missing row
    ''' gives "" everywhere. Decryptsql builds the selected column expression under the alias
    ''' it_jumin, and the value is then passed with it_enctype to DecryptValue.
    ''' </summary>
    Friend Function teymdSeek(Chart As String, Ibymd As String, Optional ByRef Suname As String = "", Optional ByRef bsCode As String = "", Optional ByRef Jumin As String = "", Optional ByRef teTime As String = "") As String

        Suname = ""
        bsCode = ""
        Jumin = ""
        teTime = ""

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT it_teymd, it_suname, it_bscode, " & Decryptsql("it_jumin", "it_jumin") & ", it_tetime, it_enctype FROM it "
        SqlStr &= " WHERE it_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND it_ibymd = '" & EscapeSql(Ibymd) & "' "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return ""
        Else
            With tDtb.Rows(0)
                Suname = Trim(.Item("it_suname") & "")
                bsCode = Trim(.Item("it_bscode") & "")
                Jumin = DecryptValue(Trim(.Item("it_jumin") & ""), Trim(.Item("it_enctype") & ""))
                teTime = Trim(.Item("it_tetime") & "")
                Return Trim(.Item("it_teymd") & "")
            End With
        End If

    End Function

    ''' <summary>
    ''' Adds snbm_depositrest over section '0' rows of one kind for the chart, leaving out cancelled
    ''' rows. An itAuto of 0 drops the admission filter, a blank Ymd drops the date filter, and
    ''' dayPlus makes the Ymd bound inclusive.
    ''' </summary>
    Friend Function depositRestSeek(snbmKind As String, Chart As String, Optional itAuto As Double = 0, Optional Ymd As String = "", Optional dayPlus As Boolean = False) As Double

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT IFNULL(SUM(snbm_depositrest), 0) AS depositrest FROM snbatchmoney "
        SqlStr &= " WHERE snbm_section = '0' "
        SqlStr &= " AND snbm_kind = '" & EscapeSql(snbmKind) & "' "
        SqlStr &= " AND snbm_chart = '" & EscapeSql(Chart) & "' "
        If itAuto <> 0 Then SqlStr &= " AND snbm_itauto = " & itAuto & " "
        If Trim(Ymd) <> "" Then
            If dayPlus Then
                SqlStr &= " AND snbm_ymd <= '" & EscapeSql(Ymd) & "' "
            Else
                SqlStr &= " AND snbm_ymd < '" & EscapeSql(Ymd) & "' "
            End If
        End If
        SqlStr &= " AND snbm_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return 0
        Else
            Return tDtb.Rows(0).Item("depositRest")
        End If

    End Function

    ''' <summary>
    ''' Any code other than "1" or "2", including "" and unknown values, falls into Case Else and
    ''' gets the same label as "0".
    ''' </summary>
    Friend Function baseKindNameSeek(bKind As String) As String

        Select Case Trim(bKind)
            Case "1"    '약정
                baseKindNameSeek = "약정"
            Case "2"    '계산제외
                baseKindNameSeek = "계산제외"
            Case Else           '0 = 실비
                baseKindNameSeek = "실비"
        End Select

    End Function

    ''' <summary>
    ''' Returns True with name, account and account holder read from br. On a miss it returns False
    ''' and leaves the ByRef parameters as the caller passed them.
    ''' </summary>
    Friend Function bankSeek(bankCode As String, Optional ByRef bankName As String = "", Optional ByRef bankAccount As String = "", Optional ByRef bankAccName As String = "") As Boolean

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT br_myung, br_username, br_toyak FROM br"
        SqlStr &= " WHERE br_code = '" & EscapeSql(bankCode) & "' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return False
        Else
            bankSeek = True
            bankName = Trim(tDtb.Rows(0).Item("br_myung") & "")
            bankAccount = Trim(tDtb.Rows(0).Item("br_toyak") & "")
            bankAccName = Trim(tDtb.Rows(0).Item("br_username") & "")
        End If

    End Function

    ''' <summary>
    ''' snbR is reset with the "0" defaults first, so a caller that gets False still holds a clean
    ''' record. Cancelled batches are not found. On a hit, snbReadFromRs replaces the whole record,
    ''' taking every field from the SELECT * row.
    ''' </summary>
    Friend Function snbReadFromAuto(ByRef snbR As snbRecord, snbAuto As Double) As Boolean

        snbR = New snbRecord(True)

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT * FROM snbatch "
        SqlStr &= " WHERE snb_auto = " & snbAuto & " "
        SqlStr &= " AND snb_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return False
        Else
            snbReadFromAuto = True
            snbR = snbReadFromRs(tDtb.Rows(0))
        End If

    End Function

    ''' <summary>
    ''' Returns the next Seq for the batch and Section: the highest Seq among non-cancelled rows
    ''' plus one, or 1 when there are none. With rows 1, 2 and 3 where row 3 is cancelled, the
    ''' result is 3.
    ''' </summary>
    Friend Function snblSeqSeek(snbAuto As Double, Section As String) As Integer

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT IFNULL(MAX(snbl_seq), 0) AS seq FROM snbatchlist "
        SqlStr &= " WHERE snbl_snbauto = " & snbAuto & " "
        SqlStr &= " AND snbl_section = '" & EscapeSql(Section) & "' "
        SqlStr &= " AND snbl_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return 1
        Else
            Return tDtb.Rows(0).Item("Seq") + 1
        End If

    End Function

    ''' <summary>
    ''' Returns the snbl_auto of the non-cancelled list row with this batch, Section and Seq, or 0
    ''' if there is none. If several match, the first row the database returns is used.
    ''' </summary>
    Friend Function snblAutoSeek(snbAuto As Double, Section As String, Seq As Integer) As Double

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT snbl_auto FROM snbatchlist "
        SqlStr &= " WHERE snbl_snbauto = " & snbAuto & " "
        SqlStr &= " AND snbl_section = '" & EscapeSql(Section) & "' "
        SqlStr &= " AND snbl_seq = " & Seq & " "
        SqlStr &= " AND snbl_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return 0
        Else
            Return tDtb.Rows(0).Item("snbl_auto")
        End If

    End Function

    ''' <summary>
    ''' Starts from New snbmRecord(True), but every field is then overwritten. A column missing from
    ''' the row therefore turns Section, Kind or Dc into "" rather than keeping "0", and turns
    ''' numeric fields into 0.
    ''' </summary>
    Friend Function snbmReadFromRs(dRc As DataRow) As snbmRecord
        With dRc
            Dim valStr = Function(Str As String) As Object
                             If .Table.Columns.Contains(Str) Then
                                 Return .Item(Str)
                             Else
                                 Return Nothing
                             End If

                         End Function
            Dim snbmR As New snbmRecord(True)
            snbmR.Auto = valStr("snbm_auto")
            snbmR.Section = Trim(valStr("snbm_section") & "")
            snbmR.Kind = Trim(valStr("snbm_kind") & "")
            snbmR.itAuto = valStr("snbm_itauto")
            snbmR.Chart = Trim(valStr("snbm_chart") & "")
            snbmR.snbmAuto = valStr("snbm_snbmauto")
            snbmR.Seq = valStr("snbm_seq")
            snbmR.snblAuto = valStr("snbm_snblauto")
            snbmR.Ymd = Trim(valStr("snbm_ymd") & "")
            snbmR.Check = Trim(valStr("snbm_check") & "")
            snbmR.depositKumak = valStr("snbm_depositkumak")
            snbmR.depositRest = valStr("snbm_depositrest")
            snbmR.Name = Trim(valStr("snbm_name") & "")
            snbmR.Dc = Trim(valStr("snbm_dc") & "")
            snbmR.inUser = Trim(valStr("snbm_inuser") & "")
            snbmR.dcUser = Trim(valStr("snbm_dcuser") & "")
            snbmR.inDate = Trim(valStr("snbm_indate") & "")
            snbmR.dcDate = Trim(valStr("snbm_dcdate") & "")
            snbmR.Etc1 = Trim(valStr("snbm_etc1") & "")
            snbmR.Etc2 = Trim(valStr("snbm_etc2") & "")
            snbmR.Etc3 = Trim(valStr("snbm_etc3") & "")
            snbmR.Etc4 = Trim(valStr("snbm_etc4") & "")
            snbmR.Etc5 = Trim(valStr("snbm_etc5") & "")
            Return snbmR
        End With

    End Function

    ''' <summary>
    ''' Returns the next Seq for section '1' rows of this kind, admission and chart that point to
    ''' the parent snbmAuto: the highest non-cancelled Seq plus one, or 1 for the first.
    ''' </summary>
    Friend Function snbmMaxSeqSeek(snbmAuto As Double, snbmKind As String, itAuto As Double, Chart As String) As Integer

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT IFNULL(MAX(snbm_seq), 0) AS seq FROM snbatchmoney "
        SqlStr &= " WHERE snbm_section = '1' "
        SqlStr &= " AND snbm_kind = '" & EscapeSql(snbmKind) & "' "
        SqlStr &= " AND snbm_itauto = " & itAuto & " "
        SqlStr &= " AND snbm_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND snbm_snbmauto = " & snbmAuto & " "
        SqlStr &= " AND snbm_dc <> '1' "
        SqlStr &= " ORDER BY snbm_ymd ASC, snbm_auto ASC "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return 1
        Else
            Return tDtb.Rows(0).Item("Seq") + 1
        End If

    End Function

    ''' <summary>
    ''' Joins each batch to its list rows and returns the newest snbl_snymd for the chart, admission
    ''' date and vendor, skipping cancelled batches and cancelled list rows. Returns "" when there
    ''' is none. The vendor must match exactly, with no '9999' rule.
    ''' </summary>
    Friend Function lastDateSeek(Chart As String, Ibymd As String, Vender As String) As String

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT snbl_snymd FROM snbatch, snbatchlist "
        SqlStr &= " WHERE snb_auto = snbl_snbauto "
        SqlStr &= " AND snb_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND snb_ibymd = '" & EscapeSql(Ibymd) & "' "
        SqlStr &= " AND snb_dc <> '1' "
        SqlStr &= " AND snbl_dc <> '1' "
        SqlStr &= " AND snb_vender = '" & EscapeSql(Vender) & "' "
        SqlStr &= " ORDER BY snbl_snymd DESC "
        SqlStr &= " LIMIT 1 "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return ""
        Else
            Return Trim(tDtb.Rows(0).Item("snbl_snymd") & "")
        End If

    End Function

    ''' <summary>
    ''' Returns snb_fymd of the batch with the newest fymd among batches for this chart, admission
    ''' date and vendor that have at least one non-cancelled list row. When no such batch exists,
    ''' the admission date itself is returned, so the first period starts there.
    ''' </summary>
    Function restDateSeek(Chart As String, Ibymd As String, Vender As String) As String     ' 2020-05-31 Modified from Private

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT snbl_section, snbl_carecheck, snb_lymd, snb_fymd FROM snbatch, snbatchlist "
        SqlStr &= " WHERE snb_auto = snbl_snbauto "
        SqlStr &= " AND snb_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND snb_ibymd = '" & EscapeSql(Ibymd) & "' "
        SqlStr &= " AND snb_dc <> '1' "
        SqlStr &= " AND snbl_dc <> '1' "
        SqlStr &= " AND snb_vender = '" & EscapeSql(Vender) & "' "
        SqlStr &= " ORDER BY snb_fymd DESC "
        SqlStr &= " LIMIT 1 "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return Ibymd
        Else
            With tDtb.Rows(0)
                Dim Section As String = Trim(.Item("snbl_section") & "")

                Return Trim(.Item("snb_fymd") & "")
            End With
        End If

    End Function

    ''' <summary>
    ''' Reads only sinfo_ columns, so the fields after the separator in snBaseInfoRecord stay empty,
    ''' and Jabo keeps the "0" from the constructor. Missing columns become "" for strings and 0 for
    ''' numbers.
    ''' </summary>
    Friend Function baseInfoReadFromDR(ByVal drc As DataRow) As snBaseInfoRecord

        Dim snBIR As New snBaseInfoRecord(True)


        With drc
            Dim valStr = Function(Str As String) As Object
                             If .Table.Columns.Contains(Str) Then
                                 Return .Item(Str)
                             Else
                                 Return Nothing
                             End If

                         End Function

            snBIR.itAuto = valStr("sinfo_itauto")
            snBIR.Chart = Trim(valStr("sinfo_chart") & "")
            snBIR.Ibymd = Trim(valStr("sinfo_ibymd") & "")
            snBIR.Ymd = Trim(valStr("sinfo_ymd") & "")
            snBIR.lastYmd = Trim(valStr("sinfo_lastymd") & "")
            snBIR.Kind = Trim(valStr("sinfo_kind") & "")
            snBIR.calMethod = Trim(valStr("sinfo_calmethod") & "")
            snBIR.calDay = Trim(valStr("sinfo_calday") & "")
            snBIR.snDay = Trim(valStr("sinfo_snday") & "")
            snBIR.careKumak = valStr("sinfo_carekumak")
            snBIR.careDayKumak = valStr("sinfo_caredaykumak")
            snBIR.daiperKumak = valStr("sinfo_daiperkumak")
            snBIR.daiperDayKumak = valStr("sinfo_daiperdaykumak")
            snBIR.etcKumak = valStr("sinfo_etckumak")
            snBIR.etcDayKumak = valStr("sinfo_etcdaykumak")
            snBIR.guardianName = Trim(valStr("sinfo_guardianname") & "")
            snBIR.guardianTel = Trim(valStr("sinfo_guardiantel") & "")
            snBIR.guardianName2 = Trim(valStr("sinfo_guardianname2") & "")
            snBIR.guardianTel2 = Trim(valStr("sinfo_guardiantel2") & "")
            snBIR.dcCarePer = valStr("sinfo_dccareper")
            snBIR.dcDaiperPer = valStr("sinfo_dcdaiperper")
            snBIR.dcEtcPer = valStr("sinfo_dcetcper")
            snBIR.Chamgo = Trim(valStr("sinfo_chamgo") & "")
            snBIR.Etc1 = Trim(valStr("sinfo_etc1") & "")
            snBIR.Etc2 = Trim(valStr("sinfo_etc2") & "")
            snBIR.Etc3 = Trim(valStr("sinfo_etc3") & "")
            snBIR.Etc4 = Trim(valStr("sinfo_etc4") & "")
            snBIR.Etc5 = Trim(valStr("sinfo_etc5") & "")
            snBIR.Vender = Trim(valStr("sinfo_vender") & "")
        End With
        Return snBIR

    End Function

    ''' <summary>
    ''' The listed two-character codes each get their own label. Any other value, including "" or a
    ''' code without its leading zero such as "4", gets the Case Else label.
    ''' </summary>
    Friend Function yuhyungNameSeek(Yuhyung As String) As String

        Select Case Trim(Yuhyung)
            Case "04"    '보험
                yuhyungNameSeek = "보험"
            Case "05"
                yuhyungNameSeek = "급여"
            Case "07"
                yuhyungNameSeek = "자보"
            Case "08"
                yuhyungNameSeek = "산재"
            Case "09"
                yuhyungNameSeek = "100%"
            Case Else
                yuhyungNameSeek = "일반"
        End Select

    End Function

    ''' <summary>
    ''' Unknown or empty codes return "", so callers can show a blank cell.
    ''' </summary>
    Friend Function jongblNameSeek(Jongbl As String) As String

        Select Case Trim(Jongbl)
            Case "1"    '1종
                jongblNameSeek = "1종"
            Case "2"
                jongblNameSeek = "2종"
            Case "4"
                jongblNameSeek = "행려"
            Case "7"
                jongblNameSeek = "2종장애"
            Case "9"
                jongblNameSeek = "외국인"
            Case Else
                jongblNameSeek = ""
        End Select

    End Function

#End Region

    ''' <summary>
    ''' Reads every column through .Item with no existence check, so the row must contain all of
    ''' these snbl_ columns with non-null numeric values. Chk True skips snbl_csauto and sets CsAuto
    ''' to 0, for queries that do not select that column. Etc6 to Etc10 are not read and stay
    ''' Nothing.
    ''' </summary>
    Friend Function snblReadFromDR(dr As DataRow, Optional Chk As Boolean = False) As snblRecord
        Dim snbl As New snblRecord(True)
        With dr
            snbl.Auto = .Item("snbl_auto")
            snbl.snbAuto = .Item("snbl_snbauto")
            snbl.Section = Trim(.Item("snbl_section") & "")
            snbl.Seq = .Item("snbl_seq")
            snbl.CsAuto = If(Chk, 0, .Item("snbl_csauto"))
            snbl.Snymd = Trim(.Item("snbl_snymd") & "")
            snbl.careCheck = Trim(.Item("snbl_carecheck") & "")
            snbl.Sunapgu = Trim(.Item("snbl_sunapgu") & "")
            snbl.Tongyn = Trim(.Item("snbl_tongyn") & "")
            snbl.sdcKumak = .Item("snbl_sdckumak")
            snbl.careKumak = .Item("snbl_carekumak")
            snbl.daiperKumak = .Item("snbl_daiperkumak")
            snbl.etcKumak = .Item("snbl_etckumak")
            snbl.careTotal = .Item("snbl_caretotal")
            snbl.careRest = .Item("snbl_carerest")
            snbl.daiperRest = .Item("snbl_daiperrest")
            snbl.etcRest = .Item("snbl_etcrest")
            snbl.depositKumak = .Item("snbl_depositkumak")
            snbl.depositRest = .Item("snbl_depositrest")
            snbl.careCashKumak = .Item("snbl_carecashkumak")
            snbl.careCardKumak = .Item("snbl_carecardkumak")
            snbl.careDcKumak = .Item("snbl_caredckumak")
            snbl.careSDcKumak = .Item("snbl_caresdckumak")
            snbl.daiperCashKumak = .Item("snbl_daipercashkumak")
            snbl.daiperCardKumak = .Item("snbl_daipercardkumak")
            snbl.daiperDcKumak = .Item("snbl_daiperdckumak")
            snbl.daiperSDcKumak = .Item("snbl_daipersdckumak")
            snbl.etcCashKumak = .Item("snbl_etccashkumak")
            snbl.etcCardKumak = .Item("snbl_etccardkumak")
            snbl.etcDcKumak = .Item("snbl_etcdckumak")
            snbl.etcSDcKumak = .Item("snbl_etcsdckumak")
            snbl.Dc = Trim(.Item("snbl_dc") & "")
            snbl.inUser = Trim(.Item("snbl_inuser") & "")
            snbl.dcUser = Trim(.Item("snbl_dcuser") & "")
            snbl.inDate = Trim(.Item("snbl_indate") & "")
            snbl.dcDate = Trim(.Item("snbl_dcdate") & "")
            snbl.Etc1 = Trim(.Item("snbl_etc1") & "")
            snbl.Etc2 = Trim(.Item("snbl_etc2") & "")
            snbl.Etc3 = Trim(.Item("snbl_etc3") & "")
            snbl.Etc4 = Trim(.Item("snbl_etc4") & "")
            snbl.Etc5 = Trim(.Item("snbl_etc5") & "")
        End With
        Return snbl
    End Function

    ''' <summary>
    ''' Adds three behaviours to a chart box: the first custom button clears it, the second opens
    ''' the search dialog, and Enter resolves the typed text.
    ''' </summary>
    Friend Sub txtChartEvent_Set(txtChart As DevComponents.DotNetBar.Controls.TextBoxX)
        AddHandler txtChart.ButtonCustomClick, AddressOf txtChart_ButtonCustomClick
        AddHandler txtChart.ButtonCustom2Click, AddressOf txtChart_ButtonCustom2Click
        AddHandler CType(txtChart, Control).KeyDown, AddressOf txtChart_KeyDown
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs)
        sender.Text = ""
    End Sub

    ''' <summary>
    ''' Loads clsSeek from cspSeek.dll through DllReflection and calls InjukSearch late-bound. Value
    ''' is read back afterwards: its first eight characters are taken as the chart and the text from
    ''' the eleventh character on as the name. If the chart part is blank, the box text is left
    ''' unchanged.
    ''' </summary>
    Private Sub InjukSearchShow(sender As Object, Optional Value As String = "")
        Dim tType As Object = DllReflection("cspSeek.dll", "clsSeek")

        tType.InjukSearch(WSREC, myCon, "통합", Value)

        Dim tChart As String = Mid(Value, 1, 8)
        If Trim(tChart) <> "" Then
            Dim tSuname As String = Mid(Value, 11)
            sender.Text = tChart & " (" & tSuname & ")"
        End If

    End Sub

    Private Sub txtChart_ButtonCustom2Click(sender As Object, e As EventArgs)
        InjukSearchShow(sender)
    End Sub

    ''' <summary>
    ''' On Enter, the first eight characters are trimmed. Digits are zero-padded to eight, so "1234"
    ''' is matched as chart "00001234"; anything else is matched against wj_suname. No match opens
    ''' an empty search, one match fills "chart (name)", and several matches open the search with
    ''' the typed text. Because the filled text starts with the eight-digit chart, pressing Enter
    ''' again finds the same row.
    ''' </summary>
    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Dim tChart As String = Trim(Microsoft.VisualBasic.Left(sender.Text, 8))
            Dim Sqlstr As String = " SELECT wj_chart, wj_suname FROM wj"
            If IsNumeric(tChart) Then
                tChart = Format(Val(tChart), "00000000")
                Sqlstr &= " WHERE wj_chart = '" & tChart & "' "
            Else
                Sqlstr &= " WHERE wj_suname = '" & EscapeSql(tChart) & "' "
            End If
            Dim tDtb As DataTable = My_SELECT(myCon, Sqlstr, WSREC.DBDir)
            Select Case tDtb.Rows.Count
                Case 0
                    InjukSearchShow(sender)
                Case 1
                    sender.Text = Trim(tDtb.Rows(0).Item("wj_chart")) & " (" & Trim(tDtb.Rows(0).Item("wj_suname")) & ")"
                Case Else
                    InjukSearchShow(sender, tChart)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Prints one sheet after checking it has rows and asking the user to confirm. The header is
    ''' Title followed by Header. Columns are scaled to one page wide while rows may run to 1000
    ''' pages. Cell text is shrunk to fit its width before SafePrint is called.
    ''' </summary>
    Friend Sub SpreadPrint(FpSpread As FpSpread, nSheet As Integer, Title As String, Header As String, Optional LandScape As Boolean = False,
                           Optional RowHeaderVisible As PrintHeader = PrintHeader.Show, Optional ColHeaderVisible As PrintHeader = PrintHeader.Show)

        ' A single instance is assigned to every untyped string cell below, so all those cells
        ' share one cell type.
        Dim ShrinkCellType As New TextCellType With {.ShrinkToFit = True}

        If FpSpread.Sheets(nSheet).RowCount = 0 Then Msg("출력할 자료가 없습니다.") : Exit Sub
        If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        Dim PrintInfo = FpSpread.Sheets(nSheet).PrintInfo
        PrintInfo.ShowRowHeader = RowHeaderVisible
        PrintInfo.ShowColumnHeader = ColHeaderVisible

        PrintInfo.Margin.Left = 10
        PrintInfo.Margin.Right = 10
        PrintInfo.Margin.Top = 20
        PrintInfo.Margin.Bottom = 20

        PrintInfo.Header = Title & Header
        PrintInfo.Orientation = IIf(LandScape, PrintOrientation.Landscape, PrintOrientation.Portrait)
        PrintInfo.Centering = Centering.Horizontal
        PrintInfo.PrintType = PrintType.All
        '=================================================================================================
        ' FarPoint를 사용할때 가로로 긴 화면을 출력할 경우 SmartPrint로 줄여서 출력하여야 한다.
        PrintInfo.UseSmartPrint = True
        Dim smartPrintRules As New SmartPrintRulesCollection()
        ' Lets SmartPrint try scale factors from 1 down to 0.3 in steps of 0.01 until the sheet
        ' fits the pages-wide limit.
        smartPrintRules.Add(New ScaleRule(ResetOption.All, 1, 0.3, 0.01))
        PrintInfo.SmartPrintRules = smartPrintRules
        PrintInfo.SmartPrintPagesWide = 1
        PrintInfo.SmartPrintPagesTall = 1000
        '=================================================================================================

        With FpSpread.Sheets(nSheet)
            ' Shrink-to-fit is applied to the printed sheet. The change stays on the cells after
            ' printing, and an existing text cell type may be shared with other cells.
            For Row As Integer = 0 To .RowCount - 1
                For Col As Integer = 0 To .ColumnCount - 1
                    If TypeOf (.Cells(Row, Col).CellType) Is TextCellType Then
                        Dim CellType_Txt As TextCellType = .Cells(Row, Col).CellType
                        CellType_Txt.ShrinkToFit = True
                    ElseIf .Cells(Row, Col).CellType Is Nothing AndAlso TypeOf .Cells(Row, Col).Value Is String Then
                        ' Only non-blank string cells without a cell type get the shrinking type.
                        ' Empty cells and cells with other values are left alone.
                        If Trim(.Cells(Row, Col).Value) <> "" Then .Cells(Row, Col).CellType = ShrinkCellType
                    End If
                Next
            Next
        End With
        FpSpread.SafePrint(FpSpread, nSheet)
    End Sub

    ''' <summary>
    ''' Finds the newest ich row for the admission whose period overlaps siR.Symd to siR.Eymd: it
    ''' starts on or before Eymd and has no end or ends on or after Symd. siR.Jabo "1" selects only
    ''' ch_jabo '1' rows, and any other value selects rows below '1'. On a hit, it fills Saup,
    ''' Yuhyung and Jongbl (from ch_etc2), sets Weibgu "1", and returns True. On a miss, siR is left
    ''' unchanged.
    ''' </summary>
    Friend Function ibwonYuhyungSeek(ByRef siR As snBaseInfoRecord) As Boolean
        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT ch_saup, ch_yuhyung, ch_etc2 FROM ich "
        SqlStr &= " WHERE ch_itauto = " & siR.itAuto & " "
        SqlStr &= " AND ch_chart = '" & EscapeSql(siR.Chart) & "' "
        SqlStr &= " AND ch_ibymd = '" & EscapeSql(siR.Ibymd) & "' "
        SqlStr &= " AND ch_startymd <= '" & EscapeSql(siR.Eymd) & "' "
        SqlStr &= " AND ( ch_endymd = '' OR ch_endymd >= '" & EscapeSql(siR.Symd) & "' ) "
        Select Case Trim(siR.Jabo)
            Case "1"
                SqlStr &= " AND ch_jabo = '1' "
            Case Else
                SqlStr &= " AND ch_jabo < '1' "
        End Select
        SqlStr &= " ORDER BY ch_startymd DESC "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return False
        Else
            With tDtb.Rows(0)
                siR.Saup = Trim(.Item("ch_saup") & "")
                siR.Weibgu = "1"
                siR.Yuhyung = Trim(.Item("ch_yuhyung") & "")
                siR.Jongbl = Trim(.Item("ch_etc2") & "")
                Return True
            End With
        End If

    End Function

    ''' <summary>
    ''' Returns the doctor_kwamok of the newest doctor row for the code that is in effect on Ymd. A
    ''' row is in effect when it has no doctor_jungji and starts on or before Ymd, or when Ymd lies
    ''' between its start and its doctor_jungji. Returns "" when no row is in effect.
    ''' </summary>
    Friend Function jinchalKwamokSeek(Jinchal As String, Ymd As String) As String
        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT doctor_kwamok FROM doctor "
        SqlStr &= " WHERE doctor_code = '" & EscapeSql(Jinchal) & "' "
        SqlStr &= " AND (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSql(Ymd) & "' ) "
        SqlStr &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSql(Ymd) & "' AND doctor_jungji >= '" & EscapeSql(Ymd) & "' ))"
        SqlStr &= " ORDER BY doctor_ymd DESC "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return ""
        Else
            Return Trim(tDtb.Rows(0).Item("doctor_kwamok") & "")
        End If

    End Function

    ''' <summary>
    ''' True when the sheet has more than one selection range or its first range covers more than
    ''' one row. A single-row range, or no selection at all, gives False.
    ''' </summary>
    Friend Function IsBlocked_Spread(Spread As FpSpread, Optional nSheet As Integer = 0) As Boolean
        Dim sView As SheetView
        sView = Spread.Sheets(nSheet)
        If sView.SelectionCount > 0 Then
            If sView.SelectionCount > 1 Or sView.GetSelection(0).RowCount > 1 Then
                Return True
            End If
        End If
        Return False

    End Function

    ''' <summary>
    ''' Every value other than "0" and "2", including "" and unknown codes, gets the "1" label.
    ''' </summary>
    Friend Function baseMethodNameSeek(bMethod As String) As String

        Select Case Trim(bMethod)
            Case "0"    '입원일자
                baseMethodNameSeek = "입원일자"
            Case "2"    '특정일자
                baseMethodNameSeek = "특정일자"
            Case Else        '1
                baseMethodNameSeek = "월말기준"
        End Select

    End Function

    ''' <summary>
    ''' Looks up only wj. Age uses the same conversion as ijR_Setting: the leading number of the
    ''' first three characters of AgeCalculate's result. On a miss it returns False and clears all
    ''' three outputs.
    ''' </summary>
    Friend Function injukSeek(Chart As String, Ymd As String, Optional ByRef Suname As String = "", Optional ByRef Sex As String = "", Optional ByRef Age As String = "") As Boolean

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT wj_suname, wj_sex, wj_birthday FROM wj "
        SqlStr &= " WHERE wj_chart = '" & EscapeSql(Chart) & "' "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count = 0 Then
            injukSeek = False
            Suname = ""
            Sex = ""
            Age = ""
        Else
            injukSeek = True
            Suname = Trim(tDtb.Rows(0).Item("wj_suname") & "")
            Sex = Trim(tDtb.Rows(0).Item("wj_sex") & "")
            Age = Val(Mid(AgeCalculate(Ymd, Trim(tDtb.Rows(0).Item("wj_birthday") & "")), 1, 3))
        End If

    End Function

    ''' <summary>
    ''' Works like ibwonYuhyungSeek but for the single date Ymd, and always with ch_jabo below '1'.
    ''' Its outputs are ByRef parameters that are cleared on a miss. A hit sets Weibgu to "1".
    ''' </summary>
    Friend Function ibwonSeek(itAuto As Double, Chart As String, Ibymd As String, Ymd As String, Optional ByRef Saup As String = "", Optional ByRef Weibgu As String = "", Optional ByRef Yuhyung As String = "", Optional ByRef Jongbl As String = "") As Boolean

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT ch_saup, ch_yuhyung, ch_etc2 FROM ich "
        SqlStr &= " WHERE ch_itauto = " & itAuto & " "
        SqlStr &= " AND ch_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND ch_ibymd = '" & EscapeSql(Ibymd) & "' "
        SqlStr &= " AND ch_startymd <= '" & EscapeSql(Ymd) & "' "
        SqlStr &= " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & EscapeSql(Ymd) & "' )) "
        SqlStr &= " AND ch_jabo < '1' "
        SqlStr &= " ORDER BY ch_startymd DESC "
        tDtb = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If tDtb.Rows.Count = 0 Then
            ibwonSeek = False
            Saup = ""
            Weibgu = ""
            Yuhyung = ""
            Jongbl = ""
        Else
            ibwonSeek = True
            Saup = Trim(tDtb.Rows(0).Item("ch_saup") & "")
            Weibgu = "1"
            Yuhyung = Trim(tDtb.Rows(0).Item("ch_yuhyung") & "")
            Jongbl = Trim(tDtb.Rows(0).Item("ch_etc2") & "")
        End If

    End Function

    ''' <summary>
    ''' Finds a non-cancelled batch by chart, admission date and exact fymd and lymd, also matching
    ''' Yuhyung unless it is "". Returns 0 when none exists. snbTableAdd relies on this to learn a
    ''' new batch's snb_auto, which only works if the key is unique among non-cancelled batches.
    ''' </summary>
    Friend Function snbAutoSeek(Chart As String, Ibymd As String, Symd As String, Eymd As String, Yuhyung As String) As Double

        '함수 사용이 선행되어야 함
        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT snb_auto FROM snbatch "
        SqlStr &= " WHERE snb_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND snb_ibymd = '" & EscapeSql(Ibymd) & "' "
        SqlStr &= " AND snb_fymd = '" & EscapeSql(Symd) & "' "
        SqlStr &= " AND snb_lymd = '" & EscapeSql(Eymd) & "' "
        If Yuhyung <> "" Then SqlStr &= " AND snb_yuhyung = '" & EscapeSql(Yuhyung) & "' "
        SqlStr &= " AND snb_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return 0
        Else
            Return tDtb.Rows(0).Item("snb_auto")
        End If

    End Function

    ''' <summary>
    ''' Cancels a batch without deleting it: snb_dc becomes '1', with the user and a yyyymmddhhmmss
    ''' time stamp, and every lookup here that filters on snb_dc &lt;&gt; '1' then skips it. Nothing
    ''' happens unless onCancel is True. The "D" log row is written from snbR as passed, so it holds
    ''' the caller's Dc and dcUser values, not the ones just stored.
    ''' </summary>
    Friend Sub snbTableRemove(User As String, snbR As snbRecord, Optional onCancel As Boolean = False)
        If onCancel Then
            Dim SqlStr As String = " UPDATE snbatch SET "
            SqlStr &= " snb_dc = '1', "
            SqlStr &= " snb_dcuser = '" & EscapeSql(User) & "', "
            SqlStr &= " snb_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
            SqlStr &= " WHERE snb_auto = " & snbR.Auto
            My_EXECUTE(myCon, SqlStr, "care")
            SnbatchLog(snbR, "D")

        End If

    End Sub

    ''' <summary>
    ''' Saves the batch with REPLACE INTO, so an existing row with the same key is replaced as a
    ''' whole, then writes an "A" log entry. snbR is changed by reference: a new record's (Auto 0)
    ''' amounts become net of discount, its last-date fields are reset, and Auto is filled in when
    ''' it was 0.
    ''' </summary>
    Friend Sub snbTableAdd(ByRef snbR As snbRecord, cUsrR As userRecord)

        '할인금액 / 상한 처리 및 요양급여 잔액반영
        If snbR.Auto = 0 Then dcKumakCaculateCare(snbR)

        ' A record marked Initial "1" is always saved with Calculated "1".
        If Trim(snbR.Initial) = "1" Then
            snbR.Calculated = "1"
        End If

        snbR.lastYmd = "00000000"
        snbR.careLast = "00000000"

        ' The column list and the value list must stay in the same order pair for pair; the same
        ' set appears in SnbatchLog. Numeric fields are sent inside quotes too, and Auto 0 goes
        ' out unchanged.
        Dim SqlStr As String = " REPLACE INTO snbatch ( "
        SqlStr &= " snb_auto, snb_itauto, snb_initial, snb_calculated, snb_carecheck, snb_saup, snb_weibgu, snb_chart, snb_yuhyung, snb_jinchal "
        SqlStr &= " , snb_ymd, snb_ibymd, snb_jabo, snb_ym, snb_fymd, snb_lymd, snb_suname, snb_sex, snb_age, snb_bscode, snb_kwamok, snb_jongbl "
        SqlStr &= " , snb_ilsu, snb_chamgo, snb_dc, snb_inuser, snb_dcuser, snb_indate, snb_dcdate, snb_kind, snb_calmethod, snb_calday, snb_snday "
        SqlStr &= " , snb_carekumak, snb_daiperkumak, snb_etckumak, snb_caretotal, snb_carerest, snb_daiperrest, snb_etcrest, snb_guardianname "
        SqlStr &= " , snb_guardiantel, snb_guardianname2, snb_guardiantel2, snb_dccareper, snb_dcdaiperper, snb_dcetcper, snb_dccarekumak "
        SqlStr &= " , snb_dcdaiperkumak, snb_dcetckumak, snb_basecarekumak, snb_basecaredaykumak "
        SqlStr &= " , snb_basedaiperkumak, snb_basedaiperdaykumak, snb_baseetckumak, snb_baseetcdaykumak, snb_lastymd "
        SqlStr &= " , snb_carelast, snb_etc1, snb_etc2, snb_etc3, snb_etc4, snb_etc5, snb_etc6, snb_etc7, snb_etc8, snb_etc9, snb_etc10, snb_vender "
        SqlStr &= " ) VALUES ( "
        SqlStr &= "'" & snbR.Auto & "' , '" & snbR.itAuto & "', '" & EscapeSql(snbR.Initial) & "' , '" & EscapeSql(snbR.Calculated) & "', '" & EscapeSql(snbR.careCheck) & "', '" & EscapeSql(snbR.Saup) & "' "
        SqlStr &= " , '" & EscapeSql(snbR.Weibgu) & "', '" & EscapeSql(snbR.Chart) & "', '" & EscapeSql(snbR.Yuhyung) & "', '" & EscapeSql(snbR.Jinchal) & "', '" & EscapeSql(snbR.Ymd) & "', '" & EscapeSql(snbR.Ibymd) & "', '" & EscapeSql(snbR.Jabo) & "' "
        SqlStr &= " , '" & EscapeSql(snbR.Ym) & "', '" & EscapeSql(snbR.Fymd) & "', '" & EscapeSql(snbR.Lymd) & "', '" & EscapeSql(snbR.Suname) & "', '" & EscapeSql(snbR.Sex) & "', '" & EscapeSql(snbR.Age) & "', '" & EscapeSql(snbR.bsCode) & "' "
        SqlStr &= " , '" & EscapeSql(snbR.Kwamok) & "', '" & EscapeSql(snbR.Jongbl) & "', '" & snbR.Ilsu & "', '" & EscapeSql(snbR.Chamgo) & "', '" & EscapeSql(snbR.Dc) & "', '" & EscapeSql(snbR.inUser) & "', '" & EscapeSql(snbR.dcUser) & "' "
        SqlStr &= " , '" & EscapeSql(snbR.inDate) & "', '" & EscapeSql(snbR.dcDate) & "', '" & EscapeSql(snbR.Kind) & "', '" & EscapeSql(snbR.calMethod) & "', '" & EscapeSql(snbR.calDay) & "', '" & EscapeSql(snbR.snDay) & "' "
        SqlStr &= " , '" & snbR.careKumak & "', '" & snbR.daiperKumak & "', '" & snbR.etcKumak & "', '" & snbR.careTotal & "', '" & snbR.careRest & "', '" & snbR.daiperRest & "' "
        SqlStr &= " , '" & snbR.etcRest & "', '" & EscapeSql(snbR.guardianName) & "', '" & EscapeSql(snbR.guardianTel) & "', '" & EscapeSql(snbR.guardianName2) & "', '" & EscapeSql(snbR.guardianTel2) & "' "
        SqlStr &= " , '" & snbR.dcCarePer & "', '" & snbR.dcDaiperPer & "', '" & snbR.dcEtcPer & "', '" & snbR.dcCareKumak & "', '" & snbR.dcDaiperKumak & "' "
        SqlStr &= " , '" & snbR.dcEtcKumak & "', '" & snbR.baseCareKumak & "', '" & snbR.baseCareDayKumak & "' "
        SqlStr &= " , '" & snbR.baseDaiperKumak & "', '" & snbR.baseDaiperDayKumak & "', '" & snbR.baseEtcKumak & "', '" & snbR.baseEtcDayKumak & "' "
        SqlStr &= " , '" & EscapeSql(snbR.lastYmd) & "', '" & EscapeSql(snbR.careLast) & "', '" & EscapeSql(snbR.Etc1) & "', '" & EscapeSql(snbR.Etc2) & "', '" & EscapeSql(snbR.Etc3) & "', '" & EscapeSql(snbR.Etc4) & "', '" & EscapeSql(snbR.Etc5) & "' "
        SqlStr &= " , '" & EscapeSql(snbR.Etc6) & "', '" & EscapeSql(snbR.Etc7) & "', '" & EscapeSql(snbR.Etc8) & "', '" & EscapeSql(snbR.Etc9) & "', '" & EscapeSql(snbR.Etc10) & "', '" & EscapeSql(snbR.Vender) & "'  )"
        My_EXECUTE(myCon, SqlStr, "care")
        ' The log is written before Auto is filled in, so the "A" log row of a new batch records
        ' snb_auto as 0.
        SnbatchLog(snbR, "A")
        ' The new row's number is found again from the Chart, Ibymd, Fymd, Lymd and Yuhyung just
        ' saved.
        If snbR.Auto = 0 Then
            snbR.Auto = snbAutoSeek(snbR.Chart, snbR.Ibymd, snbR.Fymd, snbR.Lymd, snbR.Yuhyung)
        End If

    End Sub

    Private Function dcKumakCalculate(ByRef snbR As snbRecord) As Double

        dcKumakCalculate = 0

    End Function

    ''' <summary>
    ''' For each category whose amount and percentage are both above zero, the discount is RoundD of
    ''' amount × percent ÷ 100. The amount is then reduced by the discount, and its rest is set to
    ''' the reduced amount. For example, careKumak 1000000 with dcCarePer 10 gives 100000 before
    ''' RoundD, which is then subtracted. A category with no discount keeps the amount and rest the
    ''' caller set. careTotal is always recomputed as the sum of the three amounts.
    ''' </summary>
    Private Sub dcKumakCaculateCare(ByRef snbR As snbRecord)
        '할인금액 상한 처리 및 요양급여 잔액반영
        If snbR.careKumak > 0 And snbR.dcCarePer > 0 Then
            snbR.dcCareKumak = RoundD((snbR.careKumak * (snbR.dcCarePer / 100)), 1, True, "")
            snbR.careKumak = snbR.careKumak - snbR.dcCareKumak
            snbR.careRest = snbR.careKumak
        End If
        If snbR.daiperKumak > 0 And snbR.dcDaiperPer > 0 Then
            snbR.dcDaiperKumak = RoundD((snbR.daiperKumak * (snbR.dcDaiperPer / 100)), 1, True, "")
            snbR.daiperKumak = snbR.daiperKumak - snbR.dcDaiperKumak
            snbR.daiperRest = snbR.daiperKumak
        End If
        If snbR.etcKumak > 0 And snbR.dcEtcPer > 0 Then
            snbR.dcEtcKumak = RoundD((snbR.etcKumak * (snbR.dcEtcPer / 100)), 1, True, "")
            snbR.etcKumak = snbR.etcKumak - snbR.dcEtcKumak
            snbR.etcRest = snbR.etcKumak
        End If
        snbR.careTotal = snbR.careKumak + snbR.daiperKumak + snbR.etcKumak

    End Sub

    ''' <summary>
    ''' Loads the newest snbaseinfo row for the admission that is dated on or before Ymd. On a miss,
    ''' osinfoR keeps the defaults set at the top and the function returns False.
    ''' </summary>
    Friend Function baseInfoReadFromChart(itAuto As Double, Chart As String, Ibymd As String, Ymd As String, ByRef osinfoR As snBaseInfoRecord) As Boolean

        osinfoR = New snBaseInfoRecord(True)

        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT * FROM snbaseinfo "
        SqlStr &= " WHERE sinfo_itauto = " & itAuto & " "
        SqlStr &= " AND sinfo_chart = '" & EscapeSql(Chart) & "' "
        SqlStr &= " AND sinfo_ibymd = '" & EscapeSql(Ibymd) & "' "
        SqlStr &= " AND sinfo_ymd <= '" & EscapeSql(Ymd) & "' "
        SqlStr &= " ORDER BY sinfo_ymd DESC "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            Return False
        Else
            baseInfoReadFromChart = True
            osinfoR = baseInfoReadFromDR(tDtb.Rows(0))
        End If

    End Function

    ''' <summary>
    ''' Only the listed gb_ columns are read. InTongjang, inkumakDc, Hbkumak, Hbuser, Vender, Saup
    ''' and UserVender keep their default values. Auto is read as trimmed text and converted to
    ''' Integer when it is assigned.
    ''' </summary>
    Friend Function gbrReadFromRs(dR As DataRow) As gbRecord
        Dim gbR As New gbRecord
        With dR
            gbR.Auto = Trim(.Item("gb_auto") & "")
            gbR.Ymd = Trim(.Item("gb_ymd") & "")
            gbR.Num = Trim(.Item("gb_num") & "")
            gbR.Gubun = Trim(.Item("gb_gubun") & "")
            gbR.Time = Trim(.Item("gb_time") & "")
            gbR.Chart = Trim(.Item("gb_chart") & "")
            gbR.Yuhyung = Trim(.Item("gb_yuhyung") & "")
            gbR.Jongbl = Trim(.Item("gb_jongbl") & "")
            gbR.Suname = Trim(.Item("gb_suname") & "")
            gbR.Sex = Trim(.Item("gb_sex") & "")
            gbR.BsCode = Trim(.Item("gb_bscode") & "")
            gbR.Inkumak = .Item("gb_inkumak")
            gbR.InkumakCard = .Item("gb_inkumakcard")
            gbR.Inuser = Trim(.Item("gb_inuser") & "")
            gbR.Memo = Trim(.Item("gb_memo") & "")
            gbR.Etc1 = Trim(.Item("gb_etc1") & "")
            gbR.Etc2 = Trim(.Item("gb_etc2") & "")
            gbR.Etc3 = Trim(.Item("gb_etc3") & "")
        End With
        Return gbR
    End Function

    ''' <summary>
    ''' Writes one snbaseinfolog row with a yyyymmddhhmmss time stamp, MUserID, COMNAME and the
    ''' given Type, followed by the sinfo_ fields of osiR. The fields after the separator in
    ''' snBaseInfoRecord are not logged.
    ''' </summary>
    Friend Sub SaveSBinfoLog(osiR As snBaseInfoRecord, Type As String)
        Dim SqlStr As String = " REPLACE INTO snbaseinfolog "
        SqlStr &= " ( sbil_date, sbil_user, sbil_com, sbil_type, "
        SqlStr &= " sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_lastymd, sinfo_kind, sinfo_calmethod, sinfo_calday, "
        SqlStr &= " sinfo_snday, sinfo_carekumak, sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, "
        SqlStr &= " sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, sinfo_guardiantel2, sinfo_dccareper, sinfo_dcdaiperper, "
        SqlStr &= " sinfo_dcetcper, sinfo_chamgo, sinfo_etc1, sinfo_etc2, "
        SqlStr &= " sinfo_etc3, sinfo_etc4, sinfo_etc5, sinfo_vender ) "
        SqlStr &= " VALUES ( "
        SqlStr &= " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & EscapeSql(MUserID) & "', '" & EscapeSql(COMNAME) & "', '" & EscapeSql(Type) & "', "
        SqlStr &= " " & osiR.itAuto & ", '" & EscapeSql(osiR.Chart) & "', '" & EscapeSql(osiR.Ibymd) & "', '" & EscapeSql(osiR.Ymd) & "', '" & EscapeSql(osiR.lastYmd) & "', '" & EscapeSql(osiR.Kind) & "', '" & EscapeSql(osiR.calMethod) & "', "
        SqlStr &= " '" & EscapeSql(osiR.calDay) & "', '" & EscapeSql(osiR.snDay) & "', " & osiR.careKumak & ", " & osiR.careDayKumak & ", " & osiR.daiperKumak & ", "
        SqlStr &= " " & osiR.daiperDayKumak & ", " & osiR.etcKumak & ", " & osiR.etcDayKumak & ", '" & EscapeSql(osiR.guardianName) & "', '" & EscapeSql(osiR.guardianTel) & "', '" & EscapeSql(osiR.guardianName2) & "', "
        SqlStr &= " '" & EscapeSql(osiR.guardianTel2) & "', " & osiR.dcCarePer & ", " & osiR.dcDaiperPer & ", " & osiR.dcEtcPer & ", '" & EscapeSql(osiR.Chamgo) & "', '" & EscapeSql(osiR.Etc1) & "', "
        SqlStr &= " '" & EscapeSql(osiR.Etc2) & "', '" & EscapeSql(osiR.Etc3) & "', '" & EscapeSql(osiR.Etc4) & "', '" & EscapeSql(osiR.Etc5) & "', '" & EscapeSql(osiR.Vender) & "' ) "
        My_EXECUTE(myCon, SqlStr, "care")

    End Sub

    ''' <summary>
    ''' Copies the caresunap row as it is stored at the moment of the call into caresunaplog, with
    ''' the time stamp, user, computer and Type. When no row matches CsAuto, nothing is written. The
    ''' numeric columns are inserted without quotes, so they must hold numbers.
    ''' </summary>
    Friend Sub CareSunapLog(CsAuto As Double, Type As String)

        Dim SqlStr As String = " SELECT * FROM caresunap WHERE cs_auto = '" & CsAuto & "' "
        Dim tDtb As DataTable = My_SELECT(myCon, SqlStr, "care")

        If tDtb.Rows.Count <> 0 Then
            With tDtb.Rows(0)
                SqlStr = " REPLACE INTO caresunaplog ("
                SqlStr &= " cl_date, cl_user, cl_com, cl_type, cs_auto, cs_ymd, cs_num, cs_time, cs_chart, cs_yuhyung, cs_jongbl, cs_suname, cs_sex, cs_bscode, cs_inkumak, "
                SqlStr &= " cs_inkumakcard, cs_inuser, cs_hbkumak, cs_hbuser, cs_memo, cs_etc1, cs_etc2, cs_etc3, cs_vender, cs_saup, cs_inkumakdc"
                SqlStr &= " ) VALUES ( "
                SqlStr &= " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & EscapeSql(MUserID) & "', '" & EscapeSql(COMNAME) & "', '" & EscapeSql(Type) & "', "
                SqlStr &= .Item("cs_auto") & ", '" & EscapeSql(.Item("cs_ymd")) & "', '" & EscapeSql(.Item("cs_num")) & "', '" & EscapeSql(.Item("cs_time")) & "', '" & EscapeSql(.Item("cs_chart")) & "', "
                SqlStr &= " '" & EscapeSql(.Item("cs_yuhyung")) & "', '" & EscapeSql(.Item("cs_jongbl")) & "', '" & EscapeSql(.Item("cs_suname")) & "', '" & EscapeSql(.Item("cs_sex")) & "', '" & EscapeSql(.Item("cs_bscode")) & "', "
                SqlStr &= .Item("cs_inkumak") & ", " & .Item("cs_inkumakcard") & ", '" & EscapeSql(.Item("cs_inuser")) & "', " & .Item("cs_hbkumak") & ", '" & EscapeSql(.Item("cs_hbuser")) & "', "
                SqlStr &= " '" & EscapeSql(.Item("cs_memo")) & "', '" & EscapeSql(.Item("cs_etc1")) & "', '" & EscapeSql(.Item("cs_etc2")) & "', '" & EscapeSql(.Item("cs_etc3")) & "', '" & EscapeSql(.Item("cs_vender")) & "', "
                SqlStr &= " '" & EscapeSql(.Item("cs_saup")) & "', " & .Item("cs_inkumakdc") & " ) "
            End With
            tDtb = Nothing

            My_EXECUTE(myCon, SqlStr, "care")
        End If

    End Sub

    ''' <summary>
    ''' Follows the CareSunapLog pattern for tongjangcare, keyed by tj_gbauto. Only the first
    ''' matching row is logged, and tj_etc1 and tj_etc2 are inserted as numbers.
    ''' </summary>
    Friend Sub TongJangCareLog(GbAuto As Integer, Type As String)

        Dim SqlStr As String = " SELECT * FROM tongjangcare WHERE tj_gbauto = " & GbAuto & " "
        Dim tDtb As DataTable = My_SELECT(myCon, SqlStr, "care")

        If tDtb.Rows.Count <> 0 Then
            With tDtb.Rows(0)
                SqlStr = " REPLACE INTO tongjangcarelog ( "
                SqlStr &= " tl_date, tl_user, tl_com, tl_type, tj_auto, tj_ymd, tj_gubun, tj_gbauto, tj_chart, tj_suname, tj_snymd, tj_indate, tj_inkumak, tj_inname, "
                SqlStr &= " tj_account, tj_bank, tj_accname, tj_etc1, tj_etc2, tj_etc3, tj_etc4, tj_etc5, tj_num, tj_vender "
                SqlStr &= " ) VALUES ( "
                SqlStr &= " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & EscapeSql(MUserID) & "', '" & EscapeSql(COMNAME) & "', '" & EscapeSql(Type) & "', "
                SqlStr &= .Item("tj_auto") & ", '" & EscapeSql(.Item("tj_ymd")) & "', '" & EscapeSql(.Item("tj_gubun")) & "', " & .Item("tj_gbauto") & ", '" & EscapeSql(.Item("tj_chart")) & "', "
                SqlStr &= " '" & EscapeSql(.Item("tj_suname")) & "', '" & EscapeSql(.Item("tj_snymd")) & "', '" & EscapeSql(.Item("tj_indate")) & "', " & .Item("tj_inkumak") & ", "
                SqlStr &= " '" & EscapeSql(.Item("tj_inname")) & "', '" & EscapeSql(.Item("tj_account")) & "', '" & EscapeSql(.Item("tj_bank")) & "', '" & EscapeSql(.Item("tj_accname")) & "', "
                SqlStr &= .Item("tj_etc1") & ", " & .Item("tj_etc2") & ", '" & EscapeSql(.Item("tj_etc3")) & "', '" & EscapeSql(.Item("tj_etc4")) & "', '" & EscapeSql(.Item("tj_etc5")) & "', "
                SqlStr &= " '" & EscapeSql(.Item("tj_num")) & "', '" & EscapeSql(.Item("tj_vender")) & "' ) "
            End With
            tDtb = Nothing

            My_EXECUTE(myCon, SqlStr, "care")
        End If
    End Sub

    ''' <summary>
    ''' Writes a full snapshot of the record passed in, with the same snb_ columns as snbTableAdd,
    ''' preceded by time stamp, user, computer and Type. snbTableAdd passes "A" and snbTableRemove
    ''' passes "D".
    ''' </summary>
    Friend Sub SnbatchLog(SnbR As snbRecord, Type As String)
        Dim SqlStr As String = " REPLACE INTO snbatchlog ( "
        SqlStr &= " sbl_date, sbl_user, sbl_com, sbl_type, snb_auto, snb_itauto, snb_initial, snb_calculated, snb_carecheck, snb_saup, snb_weibgu, snb_chart, "
        SqlStr &= " snb_yuhyung, snb_jinchal, snb_ymd, snb_ibymd, snb_jabo, snb_ym, snb_fymd, snb_lymd, snb_suname, snb_sex, snb_age, snb_bscode, "
        SqlStr &= " snb_kwamok, snb_jongbl, snb_ilsu, snb_chamgo, snb_dc, snb_inuser, snb_dcuser, snb_indate, snb_dcdate, snb_kind, snb_calmethod, "
        SqlStr &= " snb_calday, snb_snday, snb_carekumak, snb_daiperkumak, snb_etckumak, snb_caretotal, snb_carerest, snb_daiperrest, snb_etcrest, "
        SqlStr &= " snb_guardianname, snb_guardiantel, snb_guardianname2, snb_guardiantel2, snb_dccareper, snb_dcdaiperper, snb_dcetcper, snb_dccarekumak, "
        SqlStr &= " snb_dcdaiperkumak, snb_dcetckumak, snb_basecarekumak, snb_basecaredaykumak, snb_basedaiperkumak, snb_basedaiperdaykumak, "
        SqlStr &= " snb_baseetckumak, snb_baseetcdaykumak, snb_lastymd, snb_carelast, snb_etc1, snb_etc2, snb_etc3, snb_etc4, snb_etc5, snb_etc6, "
        SqlStr &= " snb_etc7, snb_etc8, snb_etc9, snb_etc10, snb_vender "
        SqlStr &= " ) VALUES ( "
        SqlStr &= " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & EscapeSql(MUserID) & "', '" & EscapeSql(COMNAME) & "', '" & EscapeSql(Type) & "', "
        SqlStr &= SnbR.Auto & ", " & SnbR.itAuto & ", '" & EscapeSql(SnbR.Initial) & "', '" & EscapeSql(SnbR.Calculated) & "', '" & EscapeSql(SnbR.careCheck) & "', '" & EscapeSql(SnbR.Saup) & "', '" & EscapeSql(SnbR.Weibgu) & "', "
        SqlStr &= " '" & EscapeSql(SnbR.Chart) & "', '" & EscapeSql(SnbR.Yuhyung) & "', '" & EscapeSql(SnbR.Jinchal) & "', '" & EscapeSql(SnbR.Ymd) & "', '" & EscapeSql(SnbR.Ibymd) & "', '" & EscapeSql(SnbR.Jabo) & "', '" & EscapeSql(SnbR.Ym) & "', "
        SqlStr &= " '" & EscapeSql(SnbR.Fymd) & "', '" & EscapeSql(SnbR.Lymd) & "', '" & EscapeSql(SnbR.Suname) & "', '" & EscapeSql(SnbR.Sex) & "', '" & EscapeSql(SnbR.Age) & "', '" & EscapeSql(SnbR.bsCode) & "', '" & EscapeSql(SnbR.Kwamok) & "', "
        SqlStr &= " '" & EscapeSql(SnbR.Jongbl) & "', " & SnbR.Ilsu & ", '" & EscapeSql(SnbR.Chamgo) & "', '" & EscapeSql(SnbR.Dc) & "', '" & EscapeSql(SnbR.inUser) & "', '" & EscapeSql(SnbR.dcUser) & "', '" & EscapeSql(SnbR.inDate) & "', "
        SqlStr &= " '" & EscapeSql(SnbR.dcDate) & "', '" & EscapeSql(SnbR.Kind) & "', '" & EscapeSql(SnbR.calMethod) & "', '" & EscapeSql(SnbR.calDay) & "', '" & EscapeSql(SnbR.snDay) & "', " & SnbR.careKumak & ", " & SnbR.daiperKumak & ", "
        SqlStr &= SnbR.etcKumak & ", " & SnbR.careTotal & ", " & SnbR.careRest & ", " & SnbR.daiperRest & ", " & SnbR.etcRest & ", '" & EscapeSql(SnbR.guardianName) & "', "
        SqlStr &= " '" & EscapeSql(SnbR.guardianTel) & "', '" & EscapeSql(SnbR.guardianName2) & "', '" & EscapeSql(SnbR.guardianTel2) & "', " & SnbR.dcCarePer & ", "
        SqlStr &= SnbR.dcDaiperPer & ", " & SnbR.dcEtcPer & ", " & SnbR.dcCareKumak & ", " & SnbR.dcDaiperKumak & ", " & SnbR.dcEtcKumak & ", " & SnbR.baseCareKumak & ", "
        SqlStr &= SnbR.baseCareDayKumak & ", " & SnbR.baseDaiperKumak & ", " & SnbR.baseDaiperDayKumak & ", " & SnbR.baseEtcKumak & ", " & SnbR.baseEtcDayKumak & ", "
        SqlStr &= " '" & EscapeSql(SnbR.lastYmd) & "', '" & EscapeSql(SnbR.careLast) & "', '" & EscapeSql(SnbR.Etc1) & "', '" & EscapeSql(SnbR.Etc2) & "', '" & EscapeSql(SnbR.Etc3) & "', '" & EscapeSql(SnbR.Etc4) & "', '" & EscapeSql(SnbR.Etc5) & "', "
        SqlStr &= " '" & EscapeSql(SnbR.Etc6) & "', '" & EscapeSql(SnbR.Etc7) & "', '" & EscapeSql(SnbR.Etc8) & "', '" & EscapeSql(SnbR.Etc9) & "', '" & EscapeSql(SnbR.Etc10) & "', '" & EscapeSql(SnbR.Vender) & "' ) "
        My_EXECUTE(myCon, SqlStr, "care")
    End Sub

    ''' <summary>
    ''' Adds the cash, card and dc parts of all three categories over the batch's non-cancelled list
    ''' rows, leaving out the SDc parts. A row with 50000 care cash, 30000 care card and 5000 daiper
    ''' dc adds 85000. If any term in a row is NULL, that row's sum is NULL and SUM skips it.
    ''' </summary>
    Public Function snblSunapKumakSeek(snbAuto As Double) As Double
        Dim tDtb As DataTable
        Dim SqlStr As String = " SELECT IFNULL(SUM( snbl_carecashkumak + snbl_carecardkumak + snbl_caredckumak + snbl_daipercashkumak + snbl_daipercardkumak + snbl_daiperdckumak "
        SqlStr &= " + snbl_etccashkumak + snbl_etccardkumak + snbl_etcdckumak ), 0) AS sunapkumak FROM snbatchlist "
        SqlStr &= " WHERE snbl_snbauto = " & snbAuto & " "
        SqlStr &= " AND snbl_dc <> '1' "
        tDtb = My_SELECT(myCon, SqlStr, "care")
        If tDtb.Rows.Count = 0 Then
            tDtb = Nothing
            Return 0
        Else
            Return tDtb.Rows(0).Item("sunapKumak")
        End If
    End Function

End Module
