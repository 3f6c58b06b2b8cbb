' Lists admitted patients as of a chosen base date, loads a selected patient's care-fee terms into
' the chart and info spreads, and saves or deletes those terms. The constructor prepares the
' controls, Load applies the user's rights and fills the list, and the click handlers move data
' from sprList into sprChart and the edit boxes. FormLoadChk stays False until Load ends, so
' value-change and click events raised during setup do nothing. DeRow keeps the last
' double-clicked list row so that listLoad can reselect it after a refresh.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports cspModCommon
Imports cspModComSpread
Imports cspVarSetup

Partial Public Class frmCareInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    Sub New(ByVal UsrR As clsVarSetup.userRecord)
        ' FormLoadChk is cleared first because setting dtpDate.Value below raises
        ' dtpDate_ValueChanged, which would otherwise run listLoad before the form is loaded.
        FormLoadChk = False
        Change = True
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        pUsrR = UsrR
        DeRow = 0
        modComSpread.SpreadSetCursor(Me)
        dtpYmd.Value = Now
        dtpDate.Value = Now

        ' DayComboSet sizes the day lists from dtpYmd's month, so it must run after dtpYmd is set;
        ' in a 30-day month each combo gets "01 일" through "30 일".
        DayComboSet(cmbCalDay)
        DayComboSet(cmbSnDay)
        tabBase.SelectedTabIndex = 0
        cmbKind.Items.AddRange(New String() {"1 약정", "2 계산제외"})
        cmbKind.Text = "1 약정"
        cmbCalMethod.Items.AddRange(New String() {"0 입원일자", "1 월말기준", "2 특정일자"})

        sprList.Sheets(0).RowCount = 0

        sprInfo.Sheets(0).RowCount = 0
        sprChart.Sheets(0).RowCount = 0

        ' The six amount boxes are given the range 0 to 999999999999, and the three discount boxes
        ' the range 0 to 100.
        modCareList.TxtCashEvent(0, 999999999999, txtCareKumak, txtCareDayKumak, txtDaiperKumak, txtDaiperDayKumak, txtEtcKumak, txtEtcDayKumak)
        modCareList.TxtCashEvent(0, 100, txtDcCare, txtDcDaiper, txtDcEtc)

        SetVender()
    End Sub

    Private Sub frmCareInformation_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Show()
        modCommon.USERNAME = pUsrR.ID
        ' An Etc1 right of "F" disables saving and an Etc2 right of "F" disables deleting; any
        ' other value leaves the buttons as they are.
        If Rights.Etc1 = "F" Then
            btnSave.Enabled = False
        End If
        If Rights.Etc2 = "F" Then
            btnDelete.Enabled = False
        End If
        listLoad()
        ' The flag is set only after the first listLoad, so the handlers start responding once the
        ' list is filled.
        FormLoadChk = True
    End Sub
    Private Sub frmCareInformation_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    Private Sub frmCareInformation_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnPrint.Click, btnCancel.Click, btnDelete.Click, btnSave.Click
        If FormLoadChk = False Then Exit Sub
        ' A single handler serves all five buttons and branches on the name of the clicked
        ' control.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnPrint.Name
                ' A new list form is opened only when modCommon.FormActing returns False for
                ' "frmCareInformationList".
                If modCommon.FormActing("frmCareInformationList", True) = False Then
                    Dim f As New frmCareInformationList(pUsrR)
                    f.Show()
                End If
            Case btnCancel.Name
                baseClear(True)
                listLoad()
            Case btnDelete.Name
                If UserLevelChk("delete") = False Then
                    LevelMsg()
                    Exit Sub
                Else
                    InformationDelete()
                    listLoad()
                End If

            Case btnSave.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                Else
                    ' On tab 0 the record in the first chart row is read before baseSubClear runs,
                    ' and its info is then reloaded. On tab 1 the whole form is cleared after a
                    ' successful save.
                    Select Case tabBase.SelectedTabIndex
                        Case 0
                            Dim InDay As ibwonRecord
                            If baseSave() Then
                                InDay = SprChartOne_GetStruct(0)
                                baseSubClear(True)
                                baseInfoLoad(InDay)
                            End If
                        Case 1
                            If baseSave() Then
                                baseClear(True)
                            End If
                    End Select
                    ' The list is reloaded after either tab's save so that rows with saved info
                    ' are redrawn in blue.
                    listLoad()
                End If
        End Select
    End Sub
    Private Sub dtpDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpDate.ValueChanged
        If FormLoadChk = False Then Exit Sub
        listLoad()
    End Sub
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        If FormLoadChk = False Then Exit Sub
        ' Header clicks are cancelled before SpreadSort gets the event, so the spread's own header
        ' handling does not run.
        If e.ColumnHeader = True Then e.Cancel = True
        modComSpread.SpreadSort(sender, e)
        SetActiveCell_RClick(sender, e)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnHeader = True Then
                ' DeRow is reset because sorting moves rows, so the remembered index would no
                ' longer point at the same patient.
                DeRow = 0
                With sprList.Sheets(0)
                    .SortRows(e.Column, True, False)
                    modCommon.SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
                End With
            Else
                삭제.Visible = False
                ' The context menu offers 이전입원수납 on tab 0 and 선택추가 on tab 1. 삭제 is hidden here and
                ' is shown only from sprInfo.
                Select Case tabBase.SelectedTabIndex
                    Case 0
                        선택추가.Visible = False
                        이전입원수납.Visible = True
                    Case 1
                        선택추가.Visible = True
                        이전입원수납.Visible = False
                End Select

                ctms.Show(Windows.Forms.Cursor.Position)
            End If
        End If
    End Sub
    Private Sub 선택추가_Click(sender As Object, e As EventArgs) Handles 선택추가.Click
        Dim idr As ibwonRecord
        Dim i As Integer

        ' Adding works only on tab 1. With a block selection, every selected row whose itAuto is
        ' nonzero is added with False. Otherwise only the active row is added, with True.
        If tabBase.SelectedTabIndex = 1 Then
            With sprList.Sheets(0)
                If modCareList.IsBlocked_Spread(sprList, 0) Then
                    For i = 0 To .RowCount - 1
                        If .IsSelected(i, 0) = True Then
                            idr = GetIbwonStruct_FromSpread(sprList.Sheets(0), i)
                            If idr.itAuto <> 0 Then
                                ChartSpreadADD(idr, False)
                            End If
                        End If
                    Next
                Else
                    idr = GetIbwonStruct_FromSpread(sprList.Sheets(0), .ActiveRowIndex)
                    If idr.itAuto = 0 Then Exit Sub
                    ChartSpreadADD(idr, True)
                End If
            End With


        End If

    End Sub

    Private Sub 삭제_Click(sender As Object, e As EventArgs) Handles 삭제.Click
        oneDelete(sprInfo.Sheets(0).ActiveRowIndex)
    End Sub
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        If FormLoadChk = False Then Exit Sub
        If e.ColumnHeader = True Then e.Cancel = True
        With sprList.Sheets(0)
            If e.ColumnHeader Or .RowCount = 0 Then Exit Sub
            ' The row is remembered so that the next listLoad can reselect it and scroll it into
            ' view.
            DeRow = e.Row
            Dim idr As ibwonRecord = GetIbwonStruct_FromSpread(sprList.Sheets(0), e.Row)
            If idr.itAuto = 0 Then Exit Sub
            If tabBase.SelectedTabIndex = 0 Then
                baseClear(True)
                ' Ibymd is stored as yyyyMMdd text. For example, "20240315" goes through Val and
                ' the "0000-00-00" format to give "2024-03-15", and dtpYmd is set only when that
                ' result is a valid date.
                If IsDate(Format(Val(idr.Ibymd), "0000-00-00")) = True Then dtpYmd.Value = Format(Val(idr.Ibymd), "0000-00-00")
            End If
            ChartSpreadADD(idr, True)
            If tabBase.SelectedTabIndex = 0 Then
                txtChart.Text = idr.Chart
                txtIbYmd.Text = Format(Val(idr.Ibymd), "0000-00-00")
                txtSuname.Text = idr.Suname
                txtSex.Text = idr.Sex + "/" + idr.Age
                txtBsCode.Text = BscodeStr(idr.bsCode)
                For i As Integer = 0 To cmbVender.Items.Count - 1
                    ' Every vendor item is checked against the user's Bu code, so the last item
                    ' whose first four characters match is the one left selected.
                    If Strings.Left(Trim(cmbVender.Items(i).ToString), 4) = pUsrR.Bu Then cmbVender.SelectedIndex = i

                Next

                baseInfoLoad(idr)
                BohojaDisplay(idr.Chart)


            End If
        End With

    End Sub
    Private Sub sprInfo_CellClick(sender As Object, e As CellClickEventArgs) Handles sprInfo.CellClick
        If e.ColumnHeader = False Then
            SetActiveCell_RClick(sender, e)
            If e.Button = Windows.Forms.MouseButtons.Right Then
                삭제.Visible = True
                선택추가.Visible = False
                이전입원수납.Visible = False

                ctms.Show(Windows.Forms.Cursor.Position)
            End If
        End If
    End Sub
    Private Sub sprInfo_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprInfo.CellDoubleClick
        With sprInfo.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            If e.ColumnHeader Then Exit Sub
            ' Each info row keeps its snBaseInfoRecord in the Tag of column 0, and the
            ' double-click reads it from the active row.
            Dim sb As snBaseInfoRecord = .Cells(.ActiveRowIndex, 0).Tag
            With sprInfo.Sheets(0)
                If sb.Vender <> pUsrR.Bu And pUsrR.Bu <> "0000" Then
                    Change = True
                Else
                    Change = True
                End If

            End With

            MainDataLoad(sb, False)
            BohojaDisplay(sb.Chart)
        End With
    End Sub
    ''' <summary>
    ''' Each total-amount box is paired with its per-day box, and dayKumakCheck compares the two
    ''' when focus leaves the total box.
    ''' </summary>
    Private Sub txtCareKumak_Leave(sender As Object, e As EventArgs) Handles txtEtcKumak.Leave, txtDaiperKumak.Leave, txtCareKumak.Leave
        Dim txt As TextBox = sender
        Dim txtDay As TextBox = Nothing
        Select Case txt.Name
            Case txtCareKumak.Name
                txtDay = txtCareDayKumak
            Case txtDaiperKumak.Name
                txtDay = txtDaiperDayKumak
            Case txtEtcKumak.Name
                txtDay = txtEtcDayKumak
        End Select
        If Not txtDay Is Nothing Then
            dayKumakCheck(txt, txtDay)

        End If
    End Sub
    Private Sub DayComboSet(ByVal Cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
        ' The day count comes from dtpYmd's year and month, so February of a leap year yields 29
        ' entries.
        Dim dayCount As Integer = Date.DaysInMonth(dtpYmd.Value.Year, dtpYmd.Value.Month)
        Cmb.Items.Clear()
        For i As Integer = 1 To dayCount
            Cmb.Items.Add(Format(i, "00") + " 일")
        Next
    End Sub
    Private Sub listLoad()
        ' The date picker is disabled while loading because Application.DoEvents in the loop could
        ' let a date change start a second listLoad.
        dtpDate.Enabled = False
        Dim baseYmd As String = Format(dtpDate.Value, "yyyyMMdd")
        sprList.Sheets(0).RowCount = 0
        Dim dt As DataTable
        Dim str As String
        str = " SELECT it_auto, it_chart, it_ibymd, it_suname, it_bscode, it_birthday, it_sex FROM it "
        ' The list shows patients admitted on or before the base date who either are not of gubun
        ' '2' or, being gubun '2', have it_teymd on or after the base date. Dates are compared as
        ' fixed-width yyyyMMdd text.
        str += " WHERE it_ibymd <= '" + baseYmd + "' "
        str += " AND ( it_gubun <> '2' OR  ( it_gubun = '2' AND it_teymd >= '" + baseYmd + "' ) ) "
        str += " ORDER BY it_ibymd DESC, it_chart ASC"


        dt = My_SELECT(myCon, str, WSREC.DBDir)
        ' With no rows, the picker is re-enabled and the list is left empty, and DeRow is not
        ' applied.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            dtpDate.Enabled = True

            Exit Sub
        End If
        Dim i As Integer
        With sprList.Sheets(0)
            .RowCount = dt.Rows.Count
            For Each dr As DataRow In dt.Rows
                Dim idr As New ibwonRecord
                idr.itAuto = dr!it_auto
                idr.Chart = Trim(dr!it_chart & "")
                idr.Ibymd = Trim(dr!it_ibymd & "")
                idr.Suname = Trim(dr!it_suname & "")
                idr.bsCode = Trim(dr!it_bscode & "")
                idr.Sex = Trim(dr!it_sex & "")
                ' The age is the numeric value of the first three characters that AgeCalculate
                ' returns for the base date.
                idr.Age = Val(Strings.Left(modCommon.AgeCalculate(baseYmd, Trim(dr!it_birthday & "")), 3))
                ' Rows admitted on the current day are shaded, comparing against today as yyyyMMdd
                ' text.
                If idr.Ibymd = Format(Today, "yyyyMMdd") Then
                    .Rows(i).BackColor = Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(153, Byte), Integer))
                End If
                SpreadChartListDisp(sprList.Sheets(0), idr, i)
                ' A row turns blue when baseInfoSeek finds saved care information for that
                ' admission.
                If baseInfoSeek(idr.itAuto, idr.Chart, idr.Ibymd) = True Then
                    .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue
                End If
                i += 1
                Application.DoEvents()
            Next


        End With
        dt = Nothing

        dtpDate.Enabled = True
        ' A DeRow of 0 means no row is remembered, so the first list row is never reselected this
        ' way.
        If DeRow <> 0 Then
            With sprList.Sheets(0)
                .SetActiveCell(DeRow, 0)
                .AddSelection(DeRow, 0, 1, 1)
                sprList.ShowCell(0, 0, DeRow, 0, VerticalPosition.Center, HorizontalPosition.Left)
            End With

        End If

    End Sub
End Class
