' Manages the care agreement entries stored in snbaseinfo for one patient admission on the
' care-information form. An admission is keyed by itAuto, chart and admission date (Ibymd).
' sprChart holds the chosen admission records as cell tags, sprInfo lists that admission's entries
' newest first, and the edit controls show a single entry. Deleting an entry is followed by
' sinfoUpdate, which re-derives the end date (sinfo_lastymd) of the entry before it, and then by
' baseInfoLoad to refresh the grid. When an admission has no entries, PrevBaseInfoLoad can copy
' the latest entry of an earlier admission of the same chart into the controls through
' MainDataLoad.
Imports cspModCommon

Partial Public Class frmCareInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Prepares a value for embedding inside single quotes in the SQL text: backslashes are doubled
    ''' first, then quotes, so an added backslash is never re-escaped; appending an empty string
    ''' turns Nothing into an empty value.
    ''' </summary>
    Private Function SqlLiteral(ByVal value As String) As String
        Return Replace(Replace(value & "", "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Writes one admission record into a grid row and keeps the record itself in column 0's Tag,
    ''' so later reads (GetIbwonStruct_FromSpread, ChartSpreadADD, SprChartOne_GetStruct) get the
    ''' record back rather than re-parsing cell text.
    ''' </summary>
    Private Sub SpreadChartListDisp(ByVal Sheetview As FarPoint.Win.Spread.SheetView, ByVal ibR As modCareList.ibwonRecord, ByVal Row As Integer)
        With Sheetview
            .Cells(Row, 0).Tag = ibR
            .Cells(Row, 0).Value = ibR.Chart
            .Cells(Row, 1).Value = ibR.Suname
            .Cells(Row, 2).Value = ibR.Sex
            .Cells(Row, 3).Value = ibR.Age
            ' Val turns the eight-digit yyyyMMdd text into a number, and the mask inserts dashes
            ' after the fourth and sixth digits; non-numeric text becomes 0 and shows as zeros.
            .Cells(Row, 4).Value = Format(Val(ibR.Ibymd), "0000-00-00")
            .Cells(Row, 5).Value = modCareList.BscodeStr(ibR.bsCode)
            .Cells(Row, 6).Value = ibR.itAuto
        End With
    End Sub
    ''' <summary>
    ''' Returns True when at least one entry exists for the admission key, whatever its date.
    ''' </summary>
    Private Function baseInfoSeek(ByVal itAuto As Double, ByVal Chart As String, ByVal Ibymd As String) As Boolean
        Dim wStr As String

        wStr = " SELECT 1 FROM snbaseinfo "
        wStr &= " WHERE sinfo_itauto = " & itAuto & " "
        wStr &= " AND sinfo_chart = '" & SqlLiteral(Chart) & "' "
        wStr &= " AND sinfo_ibymd = '" & SqlLiteral(Ibymd) & "' "

        If My_SELECT(myCon, wStr, "care").Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    Private Function GetIbwonStruct_FromSpread(ByVal Sheetview As FarPoint.Win.Spread.SheetView, ByVal Row As Integer) As modCareList.ibwonRecord
        Dim ibR As modCareList.ibwonRecord = Nothing

        With Sheetview
            ' The type test means an empty row or a foreign tag yields the Nothing the variable
            ' was initialised with instead of raising a cast error.
            If TypeOf .Cells(Row, 0).Tag Is modCareList.ibwonRecord Then
                ibR = DirectCast(.Cells(Row, 0).Tag, modCareList.ibwonRecord)
            End If
        End With

        Return ibR
    End Function
    ''' <summary>
    ''' Appends the admission to sprChart unless a row with the same chart is already there; returns
    ''' False on a duplicate, with the warning shown only when MsgShow is True.
    ''' </summary>
    Private Function ChartSpreadADD(ByVal ibR As modCareList.ibwonRecord, Optional ByVal MsgShow As Boolean = True) As Boolean
        Dim i As Integer
        Dim nowRow As Integer

        With sprChart.Sheets(0)

            For i = 0 To .RowCount - 1
                ' Duplicates are judged by chart alone, so a second admission of the same patient
                ' is also refused; every row's tag must hold an admission record for this cast.
                If DirectCast(.Cells(i, 0).Tag, modCareList.ibwonRecord).Chart = ibR.Chart Then
                    If MsgShow = True Then
                        Msg(ibR.Suname & "(" & ibR.Chart & ")님은 이미 추가된 환자입니다.!!", MessageBoxButtons.OK, 1, "")
                    End If

                    Return False
                End If
            Next i

            ' The old RowCount is the index of the row about to be added.
            nowRow = .RowCount
            .RowCount += 1

            SpreadChartListDisp(sprChart.Sheets(0), ibR, nowRow)
        End With

        Return True
    End Function
    ''' <summary>
    ''' Deletes the single sprInfo entry at Row after confirmation, then repairs the end date of the
    ''' preceding entry and reloads the grid.
    ''' </summary>
    Private Sub oneDelete(ByVal Row As Integer)
        Dim msgResult As DialogResult
        Dim wStr As String
        Dim siR As modCareList.snBaseInfoRecord
        Dim now_date As Date
        Dim ibR As modCareList.ibwonRecord

        ' Works only when sprChart holds exactly one admission; otherwise the returned record
        ' carries no chart and the method stops.
        ibR = SprChartOne_GetStruct(0)

        If ibR.Chart = "" Then
            Msg("[오류] 환자를 다시 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        siR = DirectCast(sprInfo.Sheets(0).Cells(Row, 0).Tag, modCareList.snBaseInfoRecord)
        ' An entry date that does not form a valid date ends the method silently, with no prompt
        ' and no delete.
        If IsDate(Format(Val(siR.Ymd), "0000-00-00")) = True Then
            now_date = CDate(Format(Val(siR.Ymd), "0000-00-00"))
            msgResult = Msg(siR.Suname & "(" & siR.Chart & ")님의 " & Format(Val(siR.Ymd), "0000년 00월 00일") & "자의 정보를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "")

            If msgResult = DialogResult.No Then
                Exit Sub
            End If

            wStr = " DELETE FROM snbaseinfo "
            wStr &= " WHERE sinfo_itauto = " & siR.itAuto & " "
            wStr &= " AND sinfo_chart = '" & SqlLiteral(siR.Chart) & "' "
            wStr &= " AND sinfo_ibymd = '" & SqlLiteral(siR.Ibymd) & "' "
            ' All four key parts, including the entry date, are matched so only this one entry is
            ' removed.
            wStr &= " AND sinfo_ymd = '" & SqlLiteral(siR.Ymd) & "' "
            Call My_EXECUTE(myCon, wStr, "care")

            ' The removed entry is logged with action "D" after the delete runs.
            Call modCareList.SaveSBinfoLog(siR, "D")

            ' With Prev False the preceding entry's end date becomes the day before the next later
            ' entry, closing the gap left by the removed one.
            Call sinfoUpdate(siR.itAuto, siR.Chart, siR.Ibymd, now_date, False) 'lastymd update

            ' Reloads from the database, so the grid reflects the delete rather than having a row
            ' removed by hand.
            Call baseInfoLoad(ibR)

        End If

    End Sub
    ''' <summary>
    ''' Returns the tagged admission of the given row only when sprChart has exactly one row; with
    ''' zero or several rows the result stays at its initial Nothing.
    ''' </summary>
    Private Function SprChartOne_GetStruct(Optional Row As Integer = 0) As modCareList.ibwonRecord
        Dim siR As modCareList.ibwonRecord = Nothing
        With sprChart.Sheets(0)
            If .RowCount = 1 Then
                siR = DirectCast(.Cells(Row, 0).Tag, modCareList.ibwonRecord)
            End If

            Return siR
        End With
    End Function
    ''' <summary>
    ''' Finds the latest entry dated strictly before tDate for the admission and rewrites its end
    ''' date; does nothing when there is no earlier entry.
    ''' </summary>
    Friend Sub sinfoUpdate(ByVal oitAuto As Double, ByVal oChart As String, ByVal oIbymd As String, ByVal tDate As Date, Optional ByVal Prev As Boolean = True)
        Dim wStr As String
        Dim dt As DataTable
        Dim WSname As String
        Dim k_itAuto As Double
        Dim k_Chart As String
        Dim k_Ibymd As String
        Dim k_Ymd As String

        wStr = " SELECT sinfo_itauto, sinfo_chart, sinfo_ibymd, sinfo_ymd FROM snbaseinfo "
        wStr &= " WHERE sinfo_itauto = " & oitAuto & " "
        wStr &= " AND sinfo_chart = '" & SqlLiteral(oChart) & "' "
        wStr &= " AND sinfo_ibymd = '" & SqlLiteral(oIbymd) & "' "
        ' Dates are compared as yyyyMMdd text, whose character order matches calendar order for
        ' eight-digit values.
        wStr &= " AND sinfo_ymd < '" & Format(tDate, "yyyyMMdd") & "' "
        wStr &= " ORDER BY sinfo_ymd DESC "

        dt = My_SELECT(myCon, wStr, "care")
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        With dt.Rows(0)
            k_itAuto = .Item("sinfo_itauto")
            k_Chart = Trim(.Item("sinfo_chart") & "")
            k_Ibymd = Trim(.Item("sinfo_ibymd") & "")
            k_Ymd = Trim(.Item("sinfo_ymd") & "")
        End With
        dt = Nothing

        ' Prev True closes the earlier entry the day before tDate, e.g. a new entry starting on
        ' day D ends the previous one on D minus one day.
        If Prev = True Then
            WSname = Format(tDate.AddDays(-1), "yyyyMMdd")
        Else
            ' Prev False takes the end date from the next entry after tDate, or the 99991231 value
            ' when none follows.
            WSname = sinfoLastYmdSeek(oitAuto, oChart, oIbymd, tDate)
        End If

        ' The update is keyed on the found entry's own values, so only that one entry changes.
        wStr = " UPDATE snbaseinfo SET "
        wStr &= " sinfo_lastymd = '" & SqlLiteral(WSname) & "' "
        wStr &= " WHERE sinfo_itauto = " & k_itAuto & " "
        wStr &= " AND sinfo_chart = '" & SqlLiteral(k_Chart) & "' "
        wStr &= " AND sinfo_ibymd = '" & SqlLiteral(k_Ibymd) & "' "
        wStr &= " AND sinfo_ymd = '" & SqlLiteral(k_Ymd) & "' "
        Call My_EXECUTE(myCon, wStr, "care")

    End Sub
    ''' <summary>
    ''' Refills sprInfo with all entries of the admission, newest first; when there are none, offers
    ''' to copy the last entry of an earlier admission into the edit controls instead.
    ''' </summary>
    Private Sub baseInfoLoad(ByVal ibR As modCareList.ibwonRecord)
        Dim wStr As String
        Dim dt As DataTable
        Dim oneRow As Integer
        Dim siR As modCareList.snBaseInfoRecord = Nothing

        ' The grid is emptied first so it stays empty on the early exits below.
        sprInfo.Sheets(0).RowCount = 0

        wStr = " SELECT * FROM snbaseinfo "
        wStr &= " WHERE sinfo_itauto = " & ibR.itAuto & " "
        wStr &= " AND sinfo_chart = '" & SqlLiteral(ibR.Chart) & "' "
        wStr &= " AND sinfo_ibymd = '" & SqlLiteral(ibR.Ibymd) & "' "
        wStr &= " ORDER BY sinfo_ymd DESC "
        dt = My_SELECT(myCon, wStr, "care")

        ' When no earlier admission is found either, flow continues with the empty table and the
        ' grid ends with zero rows.
        If dt.Rows.Count = 0 Then
            siR = New modCareList.snBaseInfoRecord(True)
            If PrevBaseInfoLoad(ibR, siR) = True Then
                If Msg("이전 입원정보가 존재합니다. 데이터를 불러오시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                    ' The copied entry is dated at the current admission's start, not its original
                    ' date.
                    siR.Ymd = ibR.Ibymd
                    Call MainDataLoad(siR)
                End If
                dt = Nothing
                Exit Sub
            End If
        End If

        With sprInfo.Sheets(0)
            ' oneRow starts at 0 by default and advances once per data row, matching the pre-sized
            ' row count.
            .RowCount = dt.Rows.Count

            For Each tRow As DataRow In dt.Rows
                siR = baseInfoReadFromDR(tRow)

                .Cells(oneRow, 0).Tag = siR
                ' Cells are addressed by column name, so renaming a column in the designer breaks
                ' this lookup.
                .Cells(oneRow, .Columns("적용일자").Index).Value = Format(Val(siR.Ymd), "0000-00-00")
                .Cells(oneRow, .Columns("수납종류").Index).Value = siR.Kind & " " & baseKindNameSeek(siR.Kind)
                .Cells(oneRow, .Columns("마감일자").Index).Value = siR.calDay
                .Cells(oneRow, .Columns("수납일자").Index).Value = siR.snDay
                .Cells(oneRow, .Columns("종료일자").Index).Value = Format(Val(siR.lastYmd), "0000-00-00")
                ' With the #,### pattern a zero amount displays as an empty cell.
                .Cells(oneRow, .Columns("월금액(간병비)").Index).Value = Format(siR.careKumak, "#,###")
                .Cells(oneRow, .Columns("일당금액(간병비)").Index).Value = Format(siR.careDayKumak, "#,###")
                .Cells(oneRow, .Columns("월금액(기저귀)").Index).Value = Format(siR.daiperKumak, "#,###")
                .Cells(oneRow, .Columns("일당금액(기저귀)").Index).Value = Format(siR.daiperDayKumak, "#,###")
                .Cells(oneRow, .Columns("월금액(기타)").Index).Value = Format(siR.etcKumak, "#,###")
                .Cells(oneRow, .Columns("일당금액(기타)").Index).Value = Format(siR.etcDayKumak, "#,###")
                .Cells(oneRow, .Columns("이름(주보호자)").Index).Value = siR.guardianName
                .Cells(oneRow, .Columns("연락처(주보호자)").Index).Value = siR.guardianTel
                .Cells(oneRow, .Columns("이름(부보호자)").Index).Value = siR.guardianName2
                .Cells(oneRow, .Columns("연락처(부보호자)").Index).Value = siR.guardianTel2
                .Cells(oneRow, .Columns("마감방법").Index).Value = siR.calMethod
                .Cells(oneRow, .Columns("참고사항").Index).Value = siR.Chamgo
                .Cells(oneRow, .Columns("간병비할인율").Index).Value = siR.dcCarePer
                .Cells(oneRow, .Columns("기저귀할인율").Index).Value = siR.dcDaiperPer
                .Cells(oneRow, .Columns("기타할인율").Index).Value = siR.dcEtcPer
                .Cells(oneRow, .Columns("거래처").Index).Value = LoadVenNM(siR.Vender)

                oneRow += 1
            Next
        End With

        dt = Nothing
    End Sub
    ''' <summary>
    ''' Returns the day before the earliest entry dated after tDate, in yyyyMMdd form; returns
    ''' 99991231 when no later entry exists or its date cannot be parsed.
    ''' </summary>
    Private Function sinfoLastYmdSeek(ByVal itAuto As Double, ByVal Chart As String, ByVal Ibymd As String, ByVal tDate As Date) As String
        Dim wStr As String
        Dim tStr As String
        Dim dt As DataTable
        Dim result As String = "99991231"

        wStr = " SELECT * FROM snbaseinfo "
        wStr &= " WHERE sinfo_itauto = " & itAuto & " "
        wStr &= " AND sinfo_chart = '" & SqlLiteral(Chart) & "' "
        wStr &= " AND sinfo_ibymd = '" & SqlLiteral(Ibymd) & "' "
        wStr &= " AND sinfo_ymd > '" & Format(tDate, "yyyyMMdd") & "' "
        wStr &= " ORDER BY sinfo_ymd ASC "
        dt = My_SELECT(myCon, wStr, "care")

        If dt.Rows.Count > 0 Then
            tStr = Trim(dt.Rows(0).Item("sinfo_ymd") & "")
            If IsDate(Format(Val(tStr), "0000-00-00")) = True Then
                ' Example: if the next entry starts on day N, the result is the yyyyMMdd text of N
                ' minus one day, so entries do not overlap.
                result = Format(CDate(Format(Val(tStr), "0000-00-00")).AddDays(-1), "yyyyMMdd")
            End If
        End If

        dt = Nothing

        Return result
    End Function
    ''' <summary>
    ''' Looks up the most recent entry from any earlier admission of the same chart; on a hit it
    ''' replaces siR and returns True, otherwise siR is left as passed in.
    ''' </summary>
    Private Function PrevBaseInfoLoad(ByVal ibR As modCareList.ibwonRecord, ByRef siR As modCareList.snBaseInfoRecord) As Boolean
        Dim wStr As String
        Dim dt As DataTable

        wStr = " SELECT * FROM snbaseinfo "
        ' itAuto is not part of this filter, so entries from other admission records of the chart
        ' qualify as long as their admission date is earlier.
        wStr &= " WHERE sinfo_chart = '" & SqlLiteral(ibR.Chart) & "' "
        wStr &= " AND sinfo_ibymd < '" & SqlLiteral(ibR.Ibymd) & "' "
        ' LIMIT keeps only the first row of the newest-first order.
        wStr &= " ORDER BY sinfo_ymd DESC LIMIT 1"
        dt = My_SELECT(myCon, wStr, "care")

        If dt.Rows.Count > 0 Then
            siR = baseInfoReadFromDR(dt.Rows(0))
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Clears the edit controls and then, when the entry has a date, shows its values; Check
    ''' decides whether the guardian grid is reset too.
    ''' </summary>
    Private Sub MainDataLoad(ByVal siR As modCareList.snBaseInfoRecord, Optional Check As Boolean = True)
        Dim i As Integer
        Dim tStr As String

        baseSubClear(Check)
        ' An entry without a date leaves the controls in their cleared default state.
        If siR.Ymd <> "" Then
            dtpYmd.Value = CDate(Format(Val(siR.Ymd), "0000-00-00"))
            txtLastYmd.Text = Format(Val(siR.lastYmd), "0000-00-00")
            cmbKind.Text = siR.Kind & " " & baseKindNameSeek(siR.Kind)
            If siR.Etc1 = "1" Then
                chkDay.Checked = True
            End If
            cmbCalMethod.Text = siR.calMethod & " " & baseMethodNameSeek(siR.calMethod)
            ' Only method "2" uses a closing day, so the day combo is enabled and filled just for
            ' it.
            Select Case Trim(siR.calMethod)
                Case "2"
                    cmbCalDay.Enabled = True
                    DayComboSet(cmbCalDay)
                    cmbCalDay.Text = siR.calDay & " 일"
                Case Else
                    cmbCalDay.Text = ""
                    cmbCalDay.Enabled = False
            End Select
            cmbSnDay.Text = siR.snDay & " 일"
            txtCareKumak.Text = siR.careKumak
            txtCareKumak.WatermarkText = siR.careKumak
            txtCareDayKumak.Text = siR.careDayKumak
            txtDaiperKumak.Text = siR.daiperKumak
            txtDaiperKumak.WatermarkText = siR.daiperKumak
            txtDaiperDayKumak.Text = siR.daiperDayKumak
            txtEtcKumak.Text = siR.etcKumak
            txtEtcKumak.WatermarkText = siR.etcKumak
            txtEtcDayKumak.Text = siR.etcDayKumak
            txtDcCare.Text = siR.dcCarePer
            txtDcDaiper.Text = siR.dcDaiperPer
            txtDcEtc.Text = siR.dcEtcPer
            txtChamgo.Text = siR.Chamgo
            ' Vendor items start with a four-character code; the loop does not stop on a match, so
            ' the last matching item is selected.
            For i = 0 To cmbVender.Items.Count - 1
                tStr = Trim(cmbVender.Items(i).ToString)
                tStr = Strings.Left(tStr, 4)
                If tStr = siR.Vender Then
                    cmbVender.SelectedIndex = i
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Resets the entry controls to a new-entry state: today's date without time, empty amounts and
    ''' rates, and the default kind, closing method and payment day texts.
    ''' </summary>
    Private Sub baseSubClear(Optional ByVal BohojaCheck As Boolean = True)
        dtpYmd.Value = CDate(Format(Now, "yyyy-MM-dd"))
        txtLastYmd.Text = ""
        cmbCalDay.Text = ""
        cmbCalDay.Enabled = False
        chkDay.Checked = False
        txtCareKumak.Text = ""
        txtCareKumak.WatermarkText = ""
        txtCareDayKumak.Text = ""
        txtDaiperKumak.Text = ""
        txtDaiperKumak.WatermarkText = ""
        txtDaiperDayKumak.Text = ""
        txtEtcKumak.Text = ""
        txtEtcKumak.WatermarkText = ""
        txtEtcDayKumak.Text = ""
        ' The guardian grid is emptied and then given ten blank rows so no old values remain in
        ' them.
        If BohojaCheck = True Then
            With sprBohoja.Sheets(0)
                .RowCount = 0
                .RowCount = 10
            End With
        End If
        txtDcCare.Text = ""
        txtDcDaiper.Text = ""
        txtDcEtc.Text = ""
        txtChamgo.Text = ""
        cmbKind.Text = "1 약정"
        cmbCalMethod.Text = "1 월말기준"
        cmbSnDay.Text = "01 일"
    End Sub
    ''' <summary>
    ''' Clears the patient header fields and both grids, returns to the first tab and optionally
    ''' resets the entry controls too.
    ''' </summary>
    Private Sub baseClear(Optional ByVal SubClear As Boolean = True)
        txtChart.Text = ""
        txtSuname.Text = ""
        txtSex.Text = ""
        txtBsCode.Text = ""
        txtIbYmd.Text = ""
        sprInfo.Sheets(0).RowCount = 0
        sprChart.Sheets(0).RowCount = 0
        tabBase.SelectedTabIndex = 0
        cmbVender.Text = ""
        If SubClear = True Then
            baseSubClear()
        End If
    End Sub
    ''' <summary>
    ''' Deletes every entry of the selected admission after confirmation, then clears the controls
    ''' and reloads both the entry grid and the list.
    ''' </summary>
    Private Sub InformationDelete()
        Dim IbR As modCareList.ibwonRecord

        ' Tab index 1 is the batch registration mode, where deletion is refused.
        If tabBase.SelectedTabIndex = 1 Then
            Msg("일괄등록상태에서는 삭제할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Requires exactly one admission in sprChart, as SprChartOne_GetStruct returns a record
        ' only then.
        IbR = SprChartOne_GetStruct(0)
        If IbR.Chart = "" Then
            Msg("환자를 선택하고 삭제하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Call baseDelete(IbR)

        Call baseSubClear()

        ' After a full delete the admission has no entries, so this reload may offer to copy data
        ' from an earlier admission.
        Call baseInfoLoad(IbR)

        Call listLoad()

    End Sub
    ''' <summary>
    ''' Asks for confirmation and removes all entries matching the admission key, regardless of
    ''' their entry date.
    ''' </summary>
    Private Sub baseDelete(ByVal ibR As modCareList.ibwonRecord)
        Dim wStr As String
        Dim msgResult As DialogResult

        msgResult = Msg(ibR.Suname & "(" & ibR.Chart & ")님의 등록된 정보 전체를 삭제하시겠습니까?" & vbCrLf & vbCrLf &
                    " 해당 적용일자를 삭제하시려면 등록내역에서 `Delete`를 누르세요.!!", MessageBoxButtons.YesNo, 1, "")
        If msgResult = DialogResult.No Then Exit Sub

        wStr = " DELETE FROM snbaseinfo "
        wStr &= " WHERE sinfo_itauto = " & ibR.itAuto & " "
        wStr &= " AND sinfo_chart = '" & SqlLiteral(ibR.Chart) & "' "
        wStr &= " AND sinfo_ibymd = '" & SqlLiteral(ibR.Ibymd) & "' "
        Call My_EXECUTE(myCon, wStr, "care")

    End Sub
    ''' <summary>
    ''' 이전입원수납: loads the active (right-clicked) sprList row's admission as a double-click does,
    ''' then the latest agreement of its earlier admission into the form, as baseInfoLoad offers.
    ''' </summary>
    Private Sub 이전입원수납_Click(sender As Object, e As EventArgs) Handles 이전입원수납.Click
        Dim ibR As modCareList.ibwonRecord = GetIbwonStruct_FromSpread(sprList.Sheets(0), sprList.Sheets(0).ActiveRowIndex)
        Dim siR As New modCareList.snBaseInfoRecord(True)
        ' A row without an admission record yields itAuto 0 and the handler stops.
        If ibR.itAuto = 0 Then Exit Sub
        ' Builds click arguments for the active row, column 0, so the existing double-click
        ' handler does the admission loading.
        sprList_CellDoubleClick(sprList, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, sprList.Sheets(0).ActiveRowIndex, 0, 0, 0, MouseButtons.Left, False, False))
        If PrevBaseInfoLoad(ibR, siR) = False Then
            Msg("이전 입원정보가 없습니다.", MessageBoxButtons.OK, 1, "") : Exit Sub
        End If
        ' The copied entry takes the current admission's start date, matching what baseInfoLoad
        ' does when copying.
        siR.Ymd = ibR.Ibymd
        MainDataLoad(siR)
    End Sub
End Class
