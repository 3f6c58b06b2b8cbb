' Loads a spreadsheet file into a grid, lets the user map each target field to one of its columns,
' then validates every row and writes patient records to the care database in one of two modes. A
' file comes in through the open dialog or by drag and drop; LoadExcelFile fills sprExcel and
' offers its column numbers as combo choices in sprField, whose rows FieldSet builds for the mode
' picked by optIndex0 or optIndex1. Saving reads rows from iiRowH onward through spreadGetData,
' checks each one against patient and admission lookups, and collects records in a list. Only
' after every row passes are REPLACE INTO statements issued into snbaseinfo or snbatch.
' FormLoadChk holds back the button, option and header-row handlers until Load has run FieldSet.
Imports cspModCommon

Public Class frmCareExcelLoad
    ''' <summary>
    ''' Becomes True only at the end of Load, so option and header-row change events raised while
    ''' the designer or the constructor sets control values are ignored.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' User record given to the constructor; its Bu picks the default vendor in LoadVenCombo and
    ''' its ID is written as snb_inuser for each snbatch row.
    ''' </summary>
    Dim PusrR As cspVarSetup.clsVarSetup.userRecord

    Sub New(ByVal usrR As cspVarSetup.clsVarSetup.userRecord)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        PusrR = usrR
        dtpYmd.Value = DateTime.Now
        ' Both grids start empty, so SaveExcel's RowCount = 0 check refuses to save until a file
        ' has been loaded.
        sprExcel.Sheets(0).RowCount = 0
        sprField.Sheets(0).RowCount = 0
        Call cspModComSpread.modComSpread.SpreadSetCursor(Me)
        ' The vendor list is filled here, before Load; the field rows are built later in Load
        ' because FieldSet reads the option buttons.
        Call LoadVenCombo()
    End Sub

    Private Sub frmCareExcelLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' FieldSet must run before FormLoadChk is set, because the option handler calls it again
        ' and would otherwise act on an unbuilt grid.
        Call FieldSet()

        FormLoadChk = True
    End Sub

    Private Sub frmCareExcelLoad_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub frmCareExcelLoad_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnLoad.Click, btnSave.Click
        ' Dispatch is by the late-bound control name, so the three buttons share this handler and
        ' each Case matches one button's Name.
        Dim tag = sender.name

        If FormLoadChk = False Then Exit Sub

        Select Case tag
            Case btnExit.Name '종료
                Me.Close()
            Case btnSave.Name '저장
                ' Saving needs the "save" level from UserLevelChk; loading and exiting are not
                ' checked.
                If UserLevelChk("save") = False Then Call LevelMsg() : Exit Sub
                Call SaveExcel()
            Case btnLoad.Name '불러오기
                Call LoadExcel()
        End Select
    End Sub

    Private Sub optIndex0_CheckedChanged(sender As Object, e As EventArgs) Handles optIndex0.CheckedChanged, optIndex1.CheckedChanged
        If FormLoadChk = False Then Exit Sub

        ' Switching mode rebuilds the field rows, which drops any column choices already made in
        ' sprField.
        Call FieldSet()
    End Sub

    Private Sub LoadExcel()
        Dim objOpenFileDialog = New OpenFileDialog()
        Try
            With objOpenFileDialog
                .Title = "엑셀파일을 선택하세요."
                .Filter = "Excel File(.xlsx)|*.xlsx|Excel File(.xls)|*.xls|Excel File(.csv)|*.csv|All Files (*.*)|*.*"

                If objOpenFileDialog.ShowDialog() = DialogResult.OK Then
                    Dim objFileInfo As New System.IO.FileInfo(.FileName)
                    ' Only a file that still exists is loaded; any exception from the dialog or
                    ' the load is shown as a message instead of being raised.
                    If objFileInfo.Exists = True Then
                        Call LoadExcelFile(objFileInfo.FullName)
                    End If
                    objFileInfo = Nothing
                End If
            End With

        Catch ex As Exception
            Call Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try
    End Sub

    Private Sub LoadExcelFile(ByVal excelFile As String)
        sprExcel.OpenExcel(excelFile)

        Dim ColumnList As New List(Of String)
        ' The blank first item lets a field stay unmapped; the save routines read a blank choice
        ' as -1, meaning no column.
        ColumnList.Add("")

        With sprExcel.Sheets(0)
            ' Trims the sheet to the data extent: if the last row holding data has index 49,
            ' RowCount becomes 50, and columns are handled the same way.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            .ColumnCount = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            ' Column headers become 1-based numbers, and the same numbers go into ColumnList, so
            ' choosing "3" for a field later maps to zero-based column 2.
            For I = 1 To .ColumnCount
                .ColumnHeader.Cells(0, I - 1).Value = I
                .Columns(I - 1).Visible = True

                ColumnList.Add(I.ToString)
            Next
        End With

        ' The combo lists "" and the column numbers; because it is editable, a typed value is also
        ' read back through tVal by the save routines.
        Dim cbt As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        With sprField.Sheets(0)
            cbt.Editable = True
            cbt.Items = ColumnList.ToArray
            .Columns(1).CellType = cbt
        End With

        ' The field rows are rebuilt so mappings chosen for an earlier file, whose columns may
        ' differ, are cleared.
        Call FieldSet()

        sprExcel.TabStripInsertTab = False
        sprExcel.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always

        ' Resets the header-row count so a new file starts reading from its first row.
        iiRowH.Value = 0
    End Sub
    ''' <summary>
    ''' Builds the field list for the current mode: 14 rows for the patient settings import and 6
    ''' rows for the initial unpaid amounts import.
    ''' </summary>
    Private Sub FieldSet()
        Dim strHead As String()
        With sprField.Sheets(0)
            ' Clearing the rows first also wipes column 1, where the chosen sheet column for each
            ' field is kept.
            .RowCount = 0
            If optIndex0.Checked = True Then
                .RowCount = 14
                strHead = New String() {"차트번호", "입원일자", "등록일자", "마감구분", "마감일자", "수납예정일자",
                                    "간병비약정금액", "위생소모품약정금액", "기타약정금액",
                                    "보호자성명1", "보호자전화1", "보호자성명2", "보호자전화2", "참고사항"}
            Else
                .RowCount = 6
                strHead = New String() {"차트번호", "입원일자", "등록일자", "간병비미납금액", "기저귀미납금액", "기타미납금액"}
            End If
            For i = 0 To UBound(strHead)
                .Cells(i, 0).Value = strHead(i)
                ' The Tag equals the label text; fnGetData finds a row by this tag, so the labels
                ' used there must match these strings exactly.
                .Rows(i).Tag = strHead(i)
            Next
        End With
    End Sub

    Private Sub SaveExcel()
        ' The chosen date, as yyyyMMdd, becomes the registration date for any row whose own date
        ' cell is empty.
        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")
        ' Rows with an index below this value are skipped as header rows; they are the rows marked
        ' "*X*" by iiRowH_ValueChanged.
        Dim rRow As Integer = iiRowH.Value

        If (sprExcel.Sheets(0).RowCount = 0) Then Call Msg("엑셀파일을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub

        ' The mapping grid and the top panel stay disabled while rows are read and written; every
        ' validation Exit Sub in the add routines returns here, so controls come back on.
        Call ControlsEanbled(False)
        If (optIndex0.Checked = True) Then '환자별정보
            Call snBaseInfoAdd(rRow, Ymd)
        Else '환자별초기미납금
            Call snBatchInitialAdd(rRow, Ymd)
        End If

        Call ControlsEanbled(True)
    End Sub

    ''' <summary>
    ''' The progress bar is shown only while controls are disabled, and it is reset to 0 on both
    ''' calls.
    ''' </summary>
    Private Sub ControlsEanbled(ByVal bool As Boolean)
        pnlTop.Enabled = bool
        sprField.Enabled = bool

        bar.Value = 0
        bar.Text = ""
        bar.Visible = IIf(bool, False, True)
    End Sub

    Private Function SqlText(ByVal value As String) As String
        ' Appending "" turns Nothing into an empty string before MySqlHelper.EscapeString escapes
        ' quotes and other special characters.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Runs in two phases. The first loop reads and checks each row from sRow onward, and any
    ''' failure shows the row number and exits before anything is written; the second loop writes
    ''' the collected records.
    ''' </summary>
    Private Sub snBaseInfoAdd(sRow As Integer, Ymd As String)
        Dim I As Integer
        Dim nRow As Integer = sprExcel.Sheets(0).RowCount

        ' Takes the first four characters of the combo text, so an item shown as "code | name"
        ' gives its code when the code is four characters long.
        Dim Vender As String = Strings.Left(Trim(cmbVender.Text), 4)

        ' Returns the zero-based sheet column chosen for the field row with this tag; -1 is
        ' treated as no column chosen.
        Dim fnGetData As Func(Of String, Integer) =
        Function(RowHeaderTag As String)
            With sprField.Sheets(0)
                Return tVal(.Cells(.Rows(RowHeaderTag).Index, 1).Value) - 1
            End With
        End Function

        '-- Data Check '
        If (fnGetData("차트번호") = -1) Then Call Msg("차트번호 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        ' Only these four columns are required; unmapped optional fields fall back to "" or 0
        ' through spreadGetData.
        If (fnGetData("입원일자") = -1) Then Call Msg("입원일자 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If (fnGetData("마감구분") = -1) Then Call Msg("마감구분 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If (fnGetData("수납예정일자") = -1) Then Call Msg("수납예정일자 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub

        Dim List As New List(Of snBaseInfoRecord)
        For I = sRow To nRow - 1
            ' DoEvents keeps the form and the progress bar repainting during long imports.
            Application.DoEvents()

            Dim Rec As New snBaseInfoRecord(True)
            ' Kind 3 pads a numeric chart cell to eight digits, so 1234 becomes "00001234".
            Rec.Chart = spreadGetData(I, fnGetData("차트번호"), 3)
            '-- 주민정보 --'
            If injukSeek(Rec.Chart, Format(DateTime.Now, "yyyyMMdd"), Rec.Suname, Rec.Sex, Rec.Age) = False Then
                Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 인적사항이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If
            Rec.Ibymd = spreadGetData(I, fnGetData("입원일자"), 2)
            ' Val turns the date text into a number and the "0000-00-00" format puts dashes
            ' between the year, month and day parts, so only an eight-digit value that forms a
            ' real date passes IsDate.
            If IsDate(Format(Val(Rec.Ibymd), "0000-00-00")) = False Then
                Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 입원일자 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If
            If (fnGetData("등록일자") > -1) Then
                Rec.Ymd = spreadGetData(I, fnGetData("등록일자"), 2)
            End If
            If (Trim(Rec.Ymd) = "") Then Rec.Ymd = Ymd
            ' Both values are yyyyMMdd text, so string comparison orders them by date; a
            ' registration date earlier than the admission date is raised to the admission date.
            If (Trim(Rec.Ibymd) > Trim(Rec.Ymd)) Then Rec.Ymd = Rec.Ibymd
            '-- 입원기본 --'
            If IbwonReadFromChart(Rec.Chart, Rec.Ibymd, Rec.Ymd, Rec.itAuto, Rec.Saup, Rec.Weibgu, Rec.Yuhyung, Rec.Jongbl) = False Then
                Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 입퇴원등록이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If
            '---------------------------------------------------------------------------------------
            Rec.Kind = "1"
            Rec.calMethod = spreadGetData(I, fnGetData("마감구분"), 0)
            ' Any value other than 1 or 2, including blank or unmapped, falls back to method 0.
            If (Val(Rec.calMethod) < 1 Or Val(Rec.calMethod) > 2) Then Rec.calMethod = 0
            Rec.calDay = spreadGetData(I, fnGetData("마감일자"), 1)
            ' An out-of-range closing day depends on the method: method 1 uses 31, method 2 stops
            ' the import, and method 0 takes the day before the admission day of month.
            If (Val(Rec.calDay) < 1 Or Val(Rec.calDay) > 31) Then
                Select Case Val(Rec.calMethod)
                    Case 1
                        Rec.calDay = "31"
                    Case 2
                        Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 마감구분이 특정일자 인 경우는 마감일자를 입력하셔야 합니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
                    Case Else
                        ' Subtracts one day from the admission date and keeps characters 7-8 of
                        ' yyyyMMdd: admission on the 15th gives "14", and admission on the 1st
                        ' gives the last day of the previous month.
                        Rec.calDay = Mid(Format(DateAdd("d", -1, Format(Val(Rec.Ibymd), "0000-00-00")), "yyyyMMdd"), 7, 2)
                End Select
            End If
            Rec.snDay = spreadGetData(I, fnGetData("수납예정일자"), 1)
            ' The collection day is required and must be 1-31; it is then stored as two digits, so
            ' 5 becomes "05".
            If (Val(Rec.snDay) < 1 Or Val(Rec.snDay) > 31) Then Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 수납예정일자가 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            Rec.snDay = Format(Val(Rec.snDay), "00")

            Rec.careKumak = spreadGetData(I, fnGetData("간병비약정금액"), 1)
            Rec.daiperKumak = spreadGetData(I, fnGetData("위생소모품약정금액"), 1)
            Rec.etcKumak = spreadGetData(I, fnGetData("기타약정금액"), 1)
            Rec.careDayKumak = 0
            ' Daily amounts divide the monthly agreed amount by 30 through RoundD, for example
            ' 90000 gives 3000; a zero amount skips the call and stays 0.
            If (Rec.careKumak <> 0) Then Rec.careDayKumak = RoundD(Rec.careKumak / 30, 0, True, "")
            Rec.daiperDayKumak = 0
            If (Rec.daiperKumak <> 0) Then Rec.daiperDayKumak = RoundD(Rec.daiperKumak / 30, 0, True, "")
            Rec.etcDayKumak = 0
            If (Rec.etcKumak <> 0) Then Rec.etcDayKumak = RoundD(Rec.etcKumak / 30, 0, True, "")

            Rec.guardianName = spreadGetData(I, fnGetData("보호자성명1"), 0)
            Rec.guardianTel = spreadGetData(I, fnGetData("보호자전화1"), 0)
            Rec.guardianName2 = spreadGetData(I, fnGetData("보호자성명2"), 0)
            Rec.guardianTel2 = spreadGetData(I, fnGetData("보호자전화2"), 0)
            Rec.Chamgo = modCommon.GetStr(spreadGetData(I, fnGetData("참고사항"), 0), 0)

            Rec.Vender = Vender
            List.Add(Rec)

            ' Progress counts from row 0 even when sRow skips header rows, so the bar starts
            ' partway along.
            bar.Value = Int((I + 1) / nRow * 100)
            bar.Text = "데이터를 읽는중 입니다. " & bar.Value & "%"
        Next

        bar.Value = 0
        bar.Text = ""

        ' Writing starts only after every row has passed, so a failed row leaves the table
        ' untouched for the whole file.
        nRow = List.Count
        For I = 0 To nRow - 1
            Application.DoEvents()

            Dim Rec As snBaseInfoRecord = List(I)
            '--======================================================================================--'
            Dim Qry As String = " REPLACE INTO snbaseinfo "
            ' REPLACE INTO deletes any row that clashes on a primary or unique key and inserts
            ' this one, so re-importing the same record overwrites it.
            Qry &= " ( sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd, sinfo_kind, sinfo_calmethod, sinfo_calday, sinfo_snday, "
            Qry &= " sinfo_carekumak, sinfo_caredaykumak, sinfo_daiperkumak, sinfo_daiperdaykumak, sinfo_etckumak, sinfo_etcdaykumak, "
            Qry &= " sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, sinfo_guardiantel2, sinfo_chamgo, sinfo_etc1, sinfo_etc2, "
            Qry &= " sinfo_etc3, sinfo_etc4, sinfo_etc5, sinfo_vender ) "
            Qry &= " VALUES ( "
            ' itAuto and the amounts are inserted unquoted as numbers; the text values go through
            ' SqlText inside quotes.
            Qry &= " " & Rec.itAuto & ", '" & SqlText(Rec.Chart) & "', '" & SqlText(Rec.Ibymd) & "', '" & SqlText(Rec.Ymd) & "', '" & Rec.Kind & "', '" & SqlText(Rec.calMethod) & "', "
            Qry &= " '" & Rec.calDay & "', '" & Rec.snDay & "', " & Rec.careKumak & ", " & Rec.careDayKumak & ", " & Rec.daiperKumak & ", "
            Qry &= " " & Rec.daiperDayKumak & ", " & Rec.etcKumak & ", " & Rec.etcDayKumak & ", '" & SqlText(Rec.guardianName) & "', '" & SqlText(Rec.guardianTel) & "', '" & SqlText(Rec.guardianName2) & "', "
            Qry &= " '" & SqlText(Rec.guardianTel2) & "', '" & SqlText(Rec.Chamgo) & "', '" & SqlText(Rec.Etc1) & "', '" & SqlText(Rec.Etc2) & "', '" & SqlText(Rec.Etc3) & "', '" & SqlText(Rec.Etc4) & "', '" & SqlText(Rec.Etc5) & "', '" & SqlText(Rec.Vender) & "' ) "
            '--======================================================================================--'
            Call My_EXECUTE(myCon, Qry, "care")
            bar.Value = Int((I + 1) / nRow * 100)
            bar.Text = "데이터를 저장중 입니다. " & bar.Value & "%"
        Next

        Call Msg("환자정보가 저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' Reads one cell of sprExcel by kind: 0 trimmed text, 1 number through tVal, 2 date text with
    ''' dashes removed, 3 chart number.
    ''' </summary>
    Private Function spreadGetData(Row As Integer, Col As Integer, GubunIndex As Integer)
        Dim rtnVal = Nothing

        ' An unmapped column returns "" for the text, date and chart kinds and 0 for the number
        ' kind, so optional fields need no checks by the caller.
        If (Col = -1) Then
            Select Case GubunIndex
                Case 0, 2, 3
                    Return ""
                Case 1
                    Return 0
            End Select
        End If

        With sprExcel.Sheets(0)
            Select Case GubunIndex
                Case 0 'text
                    rtnVal = Strings.Trim(.Cells(Row, Col).Value)
                Case 1 '숫자
                    rtnVal = tVal(.Cells(Row, Col).Value)
                Case 2 '날자
                    rtnVal = Replace(Strings.Trim(.Cells(Row, Col).Value), "-", "")
                Case 3 '차트번호
                    If (IsNumeric(.Cells(Row, Col).Value) = True) Then
                        ' Numeric chart cells are padded to eight digits so they match charts that
                        ' were stored with leading zeros.
                        rtnVal = Format(Val(.Cells(Row, Col).Value), "00000000")
                    Else
                        rtnVal = Strings.Trim(.Cells(Row, Col).Value)
                    End If
            End Select
        End With

        Return rtnVal
    End Function

    ''' <summary>
    ''' Finds the admission record for a chart and admission date whose ich period covers Ymd, and
    ''' returns its fields through the ByRef arguments; False means no match, with every output
    ''' reset to 0 or "".
    ''' </summary>
    Private Function IbwonReadFromChart(ByVal Chart As String, ByVal Ibymd As String, ByVal Ymd As String, ByRef itAuto As Double, ByRef Saup As String, ByRef Weibgu As String, ByRef Yuhyung As String, ByRef Jongbl As String, Optional ByRef Teymd As String = "") As Boolean
        Dim rec As Boolean
        '-- 입원정보 읽기 --
        Dim sql As String = " SELECT it_auto, ch_saup, ch_yuhyung, ch_etc2, it_teymd FROM it, ich "
        sql &= " WHERE it_auto = ch_itauto "
        sql &= " AND it_chart = '" & SqlText(Chart) & "' "
        sql &= " AND it_ibymd = '" & SqlText(Ibymd) & "' "
        sql &= " AND ch_startymd <= '" & SqlText(Ymd) & "' "
        ' A period is open when ch_endymd is empty; otherwise it must end on or after Ymd.
        sql &= " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & SqlText(Ymd) & "' )) "
        sql &= " AND ch_jabo < '1' "
        ' Several matching periods are possible; sorting by start date descending makes row 0 the
        ' most recent one that began on or before Ymd.
        sql &= " ORDER BY ch_startymd DESC "
        Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If (dt.Rows.Count < 1) Then
            rec = False
            itAuto = 0
            Saup = ""
            Weibgu = ""
            Yuhyung = ""
            Jongbl = ""
            Teymd = ""
        Else
            rec = True
            With dt.Rows(0)
                itAuto = .Item("it_auto")
                Saup = Strings.Trim(.Item("ch_saup") & "")
                ' Weibgu is always "1" on a match; it is not read from the query.
                Weibgu = "1"
                Yuhyung = Strings.Trim(.Item("ch_yuhyung") & "")
                Jongbl = Strings.Trim(.Item("ch_etc2") & "")
                Teymd = Strings.Trim(.Item("it_teymd") & "")
            End With
        End If
        dt = Nothing
        IbwonReadFromChart = rec
    End Function

    ''' <summary>
    ''' Same two-phase shape as snBaseInfoAdd, but only rows that carry an amount are kept, and rows
    ''' that already have an initial record can be skipped on request.
    ''' </summary>
    Private Sub snBatchInitialAdd(sRow As Integer, Ymd As String)
        Dim I As Integer
        Dim nRow As Integer = sprExcel.Sheets(0).RowCount

        Dim Vender As String = Strings.Left(Trim(cmbVender.Text), 4)

        Dim fnGetData As Func(Of String, Integer) =
        Function(RowHeaderTag As String)
            With sprField.Sheets(0)
                Return tVal(.Cells(.Rows(RowHeaderTag).Index, 1).Value) - 1
            End With
        End Function

        '-- Data Check '
        If (fnGetData("차트번호") = -1) Then Call Msg("차트번호 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        ' The three amount columns are required here as well, while the registration date column
        ' stays optional.
        If (fnGetData("입원일자") = -1) Then Call Msg("입원일자 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If (fnGetData("간병비미납금액") = -1) Then Call Msg("간병비미납금액 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If (fnGetData("기저귀미납금액") = -1) Then Call Msg("기저귀미납금액 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
        If (fnGetData("기타미납금액") = -1) Then Call Msg("기타미납금액 해당열을 선택하세요.!!", MessageBoxButtons.OK, 1, "") : Exit Sub

        Dim List As New List(Of snbRecord)
        For I = sRow To nRow - 1
            Application.DoEvents()

            Dim Rec As New snbRecord(True)
            Rec.Chart = spreadGetData(I, fnGetData("차트번호"), 3)
            '-- 주민정보 --'
            If injukSeek(Rec.Chart, Format(DateTime.Now, "yyyyMMdd"), Rec.Suname, Rec.Sex, Rec.Age) = False Then
                Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 인적사항이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If
            Rec.Ibymd = spreadGetData(I, fnGetData("입원일자"), 2)
            If IsDate(Format(Val(Rec.Ibymd), "0000-00-00")) = False Then
                Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 입원일자 입력이 잘 못 되었습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If
            ' If the registration date column is unmapped, spreadGetData returns "" and the chosen
            ' date is used.
            Rec.Ymd = spreadGetData(I, fnGetData("등록일자"), 2)
            If (Trim(Rec.Ymd) = "") Then Rec.Ymd = Ymd
            If (Trim(Rec.Ibymd) > Trim(Rec.Ymd)) Then Rec.Ymd = Rec.Ibymd

            Rec.careKumak = spreadGetData(I, fnGetData("간병비미납금액"), 1)
            Rec.daiperKumak = spreadGetData(I, fnGetData("기저귀미납금액"), 1)
            Rec.etcKumak = spreadGetData(I, fnGetData("기타미납금액"), 1)

            ' A row whose three amounts are all 0 is skipped without any admission lookup and is
            ' never written.
            If Not (Rec.careKumak = 0 And Rec.daiperKumak = 0 And Rec.etcKumak = 0) Then
                '-- 입원기본 --'
                If IbwonReadFromChart(Rec.Chart, Rec.Ibymd, Rec.Ymd, Rec.itAuto, Rec.Saup, Rec.Weibgu, Rec.Yuhyung, Rec.Jongbl, Rec.Teymd) = False Then
                    Call Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 입퇴원등록이 존재하지 않습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
                End If

                ' Answering Yes skips this row and goes on; No stops the whole import, and since
                ' writing happens later, nothing is saved.
                If (initialExistSeek(Rec.Chart, Rec.itAuto) = True) Then '-- 초기미납금액이 존재하는경우. --'
                    If (Msg(I + 1 & "줄 차트번호:" & Rec.Chart & "는(은) 입력된 초기미납금액이 존재합니다.!!" & vbNewLine &
                                 " 다음줄로 이동하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No) Then Exit Sub
                Else
                    '---------------------------------------------------------------------------------------
                    Rec.Fymd = Rec.Ibymd
                    Rec.Lymd = Rec.Ymd
                    ' The period ends at the discharge date when the admission has one, otherwise
                    ' at the registration date.
                    If (Trim(Rec.Teymd) <> "") Then Rec.Lymd = Rec.Teymd
                    ' Ym is the yyyyMM prefix of the end date; it is written as a number through
                    ' Val.
                    Rec.Ym = Strings.Left(Rec.Lymd, 6)
                    Rec.Jinchal = ibwonJinchalSeek(Rec.itAuto, Rec.Chart, Rec.Ibymd, Rec.Ibymd, Rec.bsCode)
                    Rec.Initial = 1
                    ' The day count includes both ends: the same start and end day gives 1, and an
                    ' end nine days after the start gives 10.
                    Rec.Ilsu = DateDiff("d", Format(Val(Rec.Fymd), "0000-00-00"), Format(Val(Rec.Lymd), "0000-00-00")) + 1

                    ' Rows imported here always get closing day 31, collection day 10, Kind 1 and
                    ' careCheck 0.
                    Rec.calDay = "31"
                    Rec.snDay = "10"
                    Rec.Kind = "1"
                    Rec.careCheck = "0"

                    ' The total of the three unpaid amounts is also the starting remaining
                    ' balance.
                    Rec.careTotal = Rec.careKumak + Rec.daiperKumak + Rec.etcKumak
                    Rec.careRest = Rec.careTotal

                    Rec.Vender = Vender
                    List.Add(Rec)
                End If
            End If

            bar.Value = Int((I + 1) / nRow * 100)
        Next

        bar.Value = 0
        bar.Text = ""

        nRow = List.Count
        For I = 0 To nRow - 1
            Application.DoEvents()

            Dim Rec As snbRecord = List(I)
            '--======================================================================================--'
            Dim Qry As String = " REPLACE INTO snbatch "
            Qry &= " ( snb_auto, snb_itauto, snb_initial, snb_carecheck, snb_saup, snb_weibgu, snb_chart, snb_yuhyung, snb_jinchal, snb_ymd, snb_ibymd, snb_ym, snb_fymd, "
            Qry &= " snb_lymd, snb_suname, snb_sex, snb_age, snb_bscode, snb_kwamok, snb_jongbl, snb_ilsu, "
            Qry &= " snb_chamgo, snb_dc, snb_inuser, snb_dcuser, snb_indate, snb_dcdate, snb_kind, "
            Qry &= " snb_calday, snb_snday, snb_carekumak, snb_daiperkumak, snb_etckumak, snb_caretotal, snb_carerest, snb_guardianname, snb_guardiantel, "
            Qry &= " snb_guardianname2, snb_guardiantel2, snb_basecarekumak, snb_basecaredaykumak, snb_basedaiperkumak, snb_basedaiperdaykumak, "
            Qry &= " snb_baseetckumak, snb_baseetcdaykumak, snb_etc1, snb_etc2, snb_etc3, snb_etc4, snb_etc5, snb_vender ) "
            Qry &= " VALUES ( "
            Qry &= " " & Rec.Auto & ", " & Rec.itAuto & ", '" & Rec.Initial & "', '" & Rec.careCheck & "', '" & SqlText(Rec.Saup) & "', '" & SqlText(Rec.Weibgu) & "', '" & SqlText(Rec.Chart) & "', '" & SqlText(Rec.Yuhyung) & "', "
            Qry &= " '" & SqlText(Rec.Jinchal) & "', '" & SqlText(Rec.Ymd) & "', '" & SqlText(Rec.Ibymd) & "', " & Val(Rec.Ym) & ", '" & SqlText(Rec.Fymd) & "', '" & SqlText(Rec.Lymd) & "', '" & SqlText(Rec.Suname) & "', '" & Rec.Sex & "', '" & Rec.Age & "', "
            Qry &= " '" & SqlText(Rec.bsCode) & "', '" & SqlText(Rec.Kwamok) & "', '" & SqlText(Rec.Jongbl) & "', " & Rec.Ilsu & ", "
            ' The inserting user comes from PusrR, and the insert time is set by the database as
            ' yyyyMMddHHmmss text; the cancel user and cancel date are written empty.
            Qry &= " '" & SqlText(Rec.Chamgo) & "', '" & SqlText(Rec.Dc) & "', '" & SqlText(PusrR.ID) & "', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '" & Rec.Kind & "', '" & Rec.calDay & "', "
            Qry &= " '" & Rec.snDay & "', " & Rec.careKumak & ", " & Rec.daiperKumak & ", " & Rec.etcKumak & ", " & Rec.careTotal & ", " & Rec.careRest & ", "
            Qry &= " '" & SqlText(Rec.guardianName) & "', '" & SqlText(Rec.guardianTel) & "', '" & SqlText(Rec.guardianName2) & "', '" & SqlText(Rec.guardianTel2) & "', "
            Qry &= " " & Rec.baseCareKumak & ", " & Rec.baseCareDayKumak & ", " & Rec.baseDaiperKumak & ", " & Rec.baseDaiperDayKumak & ", " & Rec.baseEtcKumak & ", " & Rec.baseEtcDayKumak & ", "
            Qry &= " '" & SqlText(Rec.Etc1) & "', '" & SqlText(Rec.Etc2) & "', '" & SqlText(Rec.Etc3) & "', '" & SqlText(Rec.Etc4) & "', '" & SqlText(Rec.Etc5) & "', '" & SqlText(Rec.Vender) & "' ) "
            '--======================================================================================--'
            Call My_EXECUTE(myCon, Qry, "care")

            ' SnbatchLog is called for each written row, with "A" as its second argument.
            Call SnbatchLog(Rec, "A")

            bar.Value = Int((I + 1) / List.Count * 100)
        Next

        Call Msg("환자(초기미납금)정보가 저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ''' <summary>
    ''' True when the chart and admission already have a snbatch row marked initial ('1') that is
    ''' not marked cancelled ('1' in snb_dc).
    ''' </summary>
    Private Function initialExistSeek(ByVal Chart As String, ByVal itAuto As Double) As Boolean
        Dim rtnVal As Boolean

        Dim sql As String = " SELECT 1 FROM snbatch "
        sql &= " WHERE snb_chart = '" & SqlText(Chart) & "' "
        sql &= " AND snb_itauto = " & itAuto & " "
        sql &= " AND snb_initial = '1' "
        sql &= " AND snb_dc <> '1' "

        Dim dt As DataTable = My_SELECT(myCon, sql, "care")
        If (dt.Rows.Count < 1) Then
            rtnVal = False
        Else
            rtnVal = True
        End If
        dt = Nothing

        Return rtnVal
    End Function

    Private Sub LoadVenCombo()
        Dim sql As String
        Dim vender As String = ""

        cmbVender.Items.Clear()

        ' Lists vendors whose end date is today or later and whose vender_dc is '0'; yyyyMMdd text
        ' makes the string comparison follow date order.
        sql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        ' Unless mUsrR.Part is "9", the list is limited to the vendor in mUsrR.Bu.
        If (mUsrR.Part <> "9") Then
            sql = sql & " AND vender_auto = '" & mUsrR.Bu & "' "
        End If
        Dim dt As DataTable = My_SELECT(myCon, sql, "care")
        If (dt.Rows.Count = 0) Then
            ' Items were cleared above, so an empty result leaves the combo with nothing listed or
            ' selected.
            If cmbVender.Items.Count > 0 Then cmbVender.SelectedIndex = 0
            Exit Sub
        End If
        For Each row As DataRow In dt.Rows
            cmbVender.Items.Add(Trim(row.Item("vender_auto") & "") & " | " & Trim(row.Item("vender_nm") & ""))
            ' Items are "code | name"; the one whose code equals PusrR.Bu is preselected,
            ' otherwise the first item is selected.
            If (Trim(row.Item("vender_auto") & "") = PusrR.Bu) Then
                vender = Trim(row.Item("vender_auto") & "") & " | " & Trim(row.Item("vender_nm") & "")
            End If
        Next

        If (vender <> "") Then
            cmbVender.SelectedItem = vender
        Else
            cmbVender.SelectedIndex = 0
        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Code "9999" returns "미등록" without a query; an unknown code returns "".
    ''' </summary>
    Private Function SelectVenNM(ByVal Code As String) As String
        Dim rtnVal As String

        If (Code = "9999") Then
            rtnVal = "미등록"
            Return rtnVal
        End If

        Dim sql As String = " SELECT vender_nm FROM vender WHERE vender_auto = '" & SqlText(Code) & "' "
        Dim dt As DataTable = My_SELECT(myCon, sql, "care")
        If (dt.Rows.Count = 0) Then
            rtnVal = ""
        Else
            rtnVal = Trim(dt.Rows(0).Item("vender_nm") & "")
            dt = Nothing
        End If

        Return rtnVal
    End Function

    Private Sub sprExcel_DragDrop(sender As Object, e As DragEventArgs) Handles sprExcel.DragDrop
        ' 지정된 파일이 드롭되었는지 확인합니다.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then

            ' Only the first dropped file is loaded; errors from reading it are shown as a
            ' message.
            Dim myFiles() As String = e.Data.GetData(DataFormats.FileDrop)
            Try
                Call LoadExcelFile(Strings.Trim(myFiles(0) & ""))
            Catch ex As Exception
                Call Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            End Try
        End If
    End Sub

    Private Sub sprExcel_DragEnter(sender As Object, e As DragEventArgs) Handles sprExcel.DragEnter
        ' Every drag over the grid is offered as a copy, and DragDrop then checks that files are
        ' actually present.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub iiRowH_ValueChanged(sender As Object, e As EventArgs) Handles iiRowH.ValueChanged
        If FormLoadChk = False Then Exit Sub
        Dim _RowHead As Integer = iiRowH.Value
        Dim I As Integer

        With sprExcel.Sheets(0)
            For I = 0 To .RowCount - 1
                ' Rows below the header-row count show "*X*" and the others their 1-based number,
                ' so a value of 2 marks rows 0 and 1, and row 2 shows 3.
                .RowHeader.Cells(I, 0).Value = If(I < _RowHead, "*X*", I + 1)
            Next
        End With
    End Sub

    Private Sub sprExcel_KeyDown(sender As Object, e As KeyEventArgs) Handles sprExcel.KeyDown
        ' Key code 46 is Keys.Delete; it removes the active row from the loaded sheet, so that row
        ' is left out of the import.
        If (e.KeyCode = 46) Then
            With sprExcel.Sheets(0)
                If (.RowCount <> 0) Then
                    .RemoveRows(.ActiveRowIndex, 1)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' The list is requeried every time the combo gets focus, keeping the chosen vendor.
    ''' </summary>
    Private Sub cmbVender_Enter(sender As Object, e As EventArgs) Handles cmbVender.Enter
        Dim venSel As Object = cmbVender.SelectedItem
        Call LoadVenCombo()
        ' Items are plain strings, so Contains matches by text; if the earlier vendor is gone, the
        ' default chosen by LoadVenCombo stays.
        If venSel IsNot Nothing AndAlso cmbVender.Items.Contains(venSel) Then cmbVender.SelectedItem = venSel
    End Sub

    Private Sub sprExcel_DragOver(sender As Object, e As DragEventArgs) Handles sprExcel.DragOver

    End Sub
End Class
