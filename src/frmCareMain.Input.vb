' Drives the input side of the care main form. Clicking a data row in the patient list copies that
' row's record into the shared _chartInfo, looks up further amounts and notes, fills the header
' text boxes, and then reads the payment batch for the active sheet. The amount boxes move focus
' in a fixed order on Enter and recalculate when left, and the advance checkbox locks the second
' and third boxes of each group. DeRow carries the clicked row across list reloads, and
' FormLoadChk stops the handlers from running before the form has finished loading.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports MySql.Data.MySqlClient

Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Right-clicking a column header sorts the list and opens the column search, and
    ''' right-clicking a cell opens the context menu. A left click stores the row in DeRow and
    ''' passes the click to SpreadSort; on a data cell it then loads that row's record.
    ''' </summary>
    Private Sub sprList_CellClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        If FormLoadChk = False Then Exit Sub
        ' Cancelling stops the spread's default header handling, but the method still runs so that
        ' the sort code below can use the header click.
        If e.ColumnHeader = True Then e.Cancel = True

        With sprList.ActiveSheet
            If .RowCount = 0 Then Exit Sub

            If e.Button = Windows.Forms.MouseButtons.Right Then
                If e.ColumnHeader = True Then
                    ' Sorting reorders the rows, so the remembered row is reset to 0; listLoad
                    ' treats 0 as "nothing to reselect".
                    DeRow = 0
                    .SortRows(e.Column, True, False)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                Else
                    SetActiveCell_RClick(sender, e)
                    ctms.Show(Cursor.Position)
                End If
                Exit Sub
            End If

            ' Remembered so that listLoad can select and scroll to this row again after the list
            ' is rebuilt.
            DeRow = e.Row
            SpreadSort(sender, e)

            If e.ColumnHeader = True Then Exit Sub

            ' Clears the form before any field is copied, so a row that stops at the itAuto check
            ' leaves the form empty rather than showing the previous patient.
            chartClear()
            scRecordClear(_chartInfo)

            Dim mR As New modCareList.snbRecord
            ' The row's record is kept in the Tag of column 0; a tag of another type leaves mR as
            ' the freshly created record.
            If TypeOf .Cells(e.Row, 0).Tag Is modCareList.snbRecord Then
                mR = CType(.Cells(e.Row, 0).Tag, modCareList.snbRecord)
            End If

            ' A zero itAuto means the row has no admission key, so nothing is loaded.
            If mR.itAuto = 0 Then Exit Sub

            _chartInfo.Saup = mR.Saup
            _chartInfo.Chart = mR.Chart
            _chartInfo.Suname = mR.Suname
            _chartInfo.Sex = mR.Sex
            _chartInfo.Age = mR.Age
            _chartInfo.Ibymd = mR.Ibymd
            _chartInfo.Teymd = mR.Teymd
            _chartInfo.bsCode = mR.bsCode
            _chartInfo.Weibgu = mR.Weibgu
            _chartInfo.Yuhyung = mR.Yuhyung
            _chartInfo.Jinchal = mR.Jinchal
            _chartInfo.itAuto = mR.itAuto
            _chartInfo.Jongbl = mR.Jongbl

            With _chartInfo
                .Jumin = juminSeek(.Chart, .checkNO, .cashYongGubun, .sPinYn)
                Dim sDate As String = ""
                Dim eDate As String = ""
                Dim eAuto As String = ""
                Dim nRemark As String = ""
                teymdSeek(.Chart, .Ibymd, sDate, eDate, eAuto, nRemark)

                .advanceKumak = depositRestSeek("2", .Chart)
                .restKumak = restKumakSeek(.Chart, .careRest)

                Dim mySql As String
                Dim MyTable As DataTable
                ' Reads the admission note. The chart and admission date are escaped text
                ' literals, and appending "" turns a Nothing into an empty string before escaping;
                ' itAuto is numeric and is concatenated as is.
                mySql = " SELECT it_chamgo FROM it "
                mySql += " WHERE it_auto = " & .itAuto & " "
                mySql += " AND it_chart = '" & MySqlHelper.EscapeString(.Chart & "") & "' "
                mySql += " AND it_ibymd = '" & MySqlHelper.EscapeString(.Ibymd & "") & "' "
                MyTable = My_SELECT(myCon, mySql, WSREC.DBDir)
                ' With no matching row, itChamgo keeps whatever value it had after scRecordClear.
                If MyTable.Rows.Count > 0 Then
                    .itChamgo = Trim(MyTable.Rows(0).Item("it_chamgo") & "")
                End If
                MyTable = Nothing

                CareChart = _chartInfo.Chart
                txtChart.Text = _chartInfo.Chart
                txtSuname.Text = _chartInfo.Suname
                txtSexNai.Text = _chartInfo.Sex & "/" & _chartInfo.Age
                ' Ibymd holds eight digits; Val and the mask turn "12345678" into "1234-56-78".
                txtIbYmd.Text = Format(Val(_chartInfo.Ibymd), "0000-00-00")
                txtBscode.Text = BscodeStr(_chartInfo.bsCode)
                ' The "#,##0" mask adds group separators and drops decimals, so 1500000 shows as
                ' "1,500,000".
                txtAdvanceKumak.Text = Format(_chartInfo.advanceKumak, "#,##0")
                txtCareRest.Text = Format(_chartInfo.careRest, "#,##0")
                txtItChamgo.Text = _chartInfo.itChamgo

                ' Emptied first because the loop below appends with +=.
                txtBaseChamgo.Text = ""

                TongClear()
                ' Only base-info notes that are not empty are read, newest first. Each one is
                ' written as a "-date-" line, followed by the note indented by three spaces.
                mySql = " SELECT * FROM snbaseinfo "
                mySql += " WHERE sinfo_itauto = " & _chartInfo.itAuto
                mySql += " AND sinfo_chart = '" & MySqlHelper.EscapeString(_chartInfo.Chart & "") & "' "
                mySql += " AND sinfo_ibymd = '" & MySqlHelper.EscapeString(_chartInfo.Ibymd & "") & "' "
                mySql += " AND sinfo_chamgo <> '' "
                mySql += " ORDER BY sinfo_ymd DESC "
                MyTable = My_SELECT(myCon, mySql, "care")

                If MyTable.Rows.Count > 0 Then
                    For Each MyRow As DataRow In MyTable.Rows
                        Dim rYmd As String = Trim(MyRow("sinfo_ymd") & "")
                        Dim nChamgo As String = Trim(MyRow("sinfo_chamgo") & "")
                        txtBaseChamgo.Text += "-" & Format(Val(rYmd), "0000-00-00") & "-" & vbCrLf
                        txtBaseChamgo.Text += Space(3) & nChamgo & vbCrLf
                    Next
                End If

                ' Checking the box raises chkAdvanceMinusCare_CheckedChanged, which empties and
                ' locks the second and third amount boxes. This code only sets the box and never
                ' clears it.
                If _chartInfo.advanceKumak > 0 Then
                    chkAdvanceMinusCare.Checked = True
                End If
                ' Sheet 0 reads the batch with SnBatchReadFromItCare, and any other sheet uses the
                ' End variant.
                If sprList.ActiveSheetIndex = 0 Then
                    SnBatchReadFromItCare(_chartInfo.itAuto, _chartInfo.Chart)
                Else
                    SnBatchReadFromItCareEnd(_chartInfo.itAuto, _chartInfo.Chart)
                End If
            End With
        End With
    End Sub

    ''' <summary>
    ''' Requires save permission. CareKumak then runs only for a button other than right and only
    ''' while the list is not on sheet 1.
    ''' </summary>
    Private Sub sprBatch_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprBatch.CellDoubleClick
        If UserLevelChk("save") = False Then
            LevelMsg()
            Exit Sub
        End If

        If e.Button <> Windows.Forms.MouseButtons.Right AndAlso sprList.ActiveSheetIndex <> 1 Then CareKumak()
    End Sub

    ''' <summary>
    ''' Maps index 0 to 3 to the four boxes; the array is rebuilt on each call, and any other index
    ''' raises IndexOutOfRangeException.
    ''' </summary>
    Private ReadOnly Property txtCareKumak(ByVal index As Integer) As DevComponents.DotNetBar.Controls.TextBoxX
        Get
            Dim PlusItemX() As DevComponents.DotNetBar.Controls.TextBoxX = {Me.txtCareKumak0, Me.txtCareKumak1, Me.txtCareKumak2, Me.txtCareKumak3}
            Return PlusItemX(index)
        End Get
    End Property

    Private ReadOnly Property txtDaiperKumak(ByVal index As Integer) As DevComponents.DotNetBar.Controls.TextBoxX
        Get
            Dim PlusItemX() As DevComponents.DotNetBar.Controls.TextBoxX = {Me.txtDaiperKumak0, Me.txtDaiperKumak1, Me.txtDaiperKumak2, Me.txtDaiperKumak3}
            Return PlusItemX(index)
        End Get
    End Property

    Private ReadOnly Property txtEtcKumak(ByVal index As Integer) As DevComponents.DotNetBar.Controls.TextBoxX
        Get
            Dim PlusItemX() As DevComponents.DotNetBar.Controls.TextBoxX = {Me.txtEtcKumak0, Me.txtEtcKumak1, Me.txtEtcKumak2, Me.txtEtcKumak3}
            Return PlusItemX(index)
        End Get
    End Property

    ''' <summary>
    ''' Enter moves focus through care 0-2, diaper 0-2, etc 0-2, and then to btnSunap. The index-3
    ''' boxes are not wired to this handler, and sender.Name is resolved late-bound.
    ''' </summary>
    Private Sub txtCareKumak0_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCareKumak0.KeyDown, txtCareKumak1.KeyDown, txtCareKumak2.KeyDown, txtDaiperKumak0.KeyDown, txtDaiperKumak1.KeyDown, txtDaiperKumak2.KeyDown, txtEtcKumak0.KeyDown, txtEtcKumak1.KeyDown, txtEtcKumak2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Select Case sender.Name
                Case txtCareKumak0.Name
                    txtCareKumak1.Focus()
                Case txtCareKumak1.Name
                    txtCareKumak2.Focus()
                Case txtCareKumak2.Name
                    txtDaiperKumak0.Focus()
                Case txtDaiperKumak0.Name
                    txtDaiperKumak1.Focus()
                Case txtDaiperKumak1.Name
                    txtDaiperKumak2.Focus()
                Case txtDaiperKumak2.Name
                    txtEtcKumak0.Focus()
                Case txtEtcKumak0.Name
                    txtEtcKumak1.Focus()
                Case txtEtcKumak1.Name
                    txtEtcKumak2.Focus()
                Case txtEtcKumak2.Name
                    btnSunap.Focus()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Recalculates for the "간병비" category when any of the first three care boxes loses focus, and
    ''' empties the box that was left if the calculation returns False.
    ''' </summary>
    Private Sub txtCareKumak0_Leave(sender As Object, e As EventArgs) Handles txtCareKumak0.Leave, txtCareKumak1.Leave, txtCareKumak2.Leave
        If restSpreadCalculateCare("간병비") = False Then sender.Text = ""
    End Sub

    ''' <summary>
    ''' Same rule for the diaper boxes, using the "기저귀" category.
    ''' </summary>
    Private Sub txtDaiperKumak0_Leave(sender As Object, e As EventArgs) Handles txtDaiperKumak0.Leave, txtDaiperKumak1.Leave, txtDaiperKumak2.Leave
        If restSpreadCalculateCare("기저귀") = False Then sender.Text = ""
    End Sub

    ''' <summary>
    ''' Same rule for the etc boxes, using the "기타" category.
    ''' </summary>
    Private Sub txtEtcKumak0_Leave(sender As Object, e As EventArgs) Handles txtEtcKumak0.Leave, txtEtcKumak1.Leave, txtEtcKumak2.Leave
        If restSpreadCalculateCare("기타") = False Then sender.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the patient chart form for the list's active row, but only if that row's record has a
    ''' chart number; it stops when FormActing returns True for frmCareChart.
    ''' </summary>
    Private Sub 환자내역_Click(sender As Object, e As EventArgs) Handles 환자내역.Click
        With sprList.ActiveSheet
            Dim mR As New modCareList.snbRecord(True)
            Dim cIdx As Integer = .ActiveRowIndex

            If TypeOf .Cells(cIdx, 0).Tag Is modCareList.snbRecord Then
                mR = CType(.Cells(cIdx, 0).Tag, modCareList.snbRecord)
            End If

            If mR.Chart <> "" Then
                If FormActing("frmCareChart", True) = True Then Exit Sub
                Dim chart As New frmCareChart
                chart.pUsrR = Me._currentUser
                chart.firstSetting(mR.Chart, mR.Suname, mR.Sex, mR.Age)
                chart.Show()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Switches the input method to Hangul whenever the box gains focus.
    ''' </summary>
    Private Sub txtPerson_Enter(sender As Object, e As EventArgs) Handles txtPerson.Enter
        Dim tTxt As DevComponents.DotNetBar.Controls.TextBoxX
        tTxt = CType(sender, DevComponents.DotNetBar.Controls.TextBoxX)
        tTxt.ImeMode = ImeMode.Hangul
    End Sub

    ''' <summary>
    ''' Rebuilds the bank combo from the br table while keeping the text already typed, because
    ''' Items.Clear can reset it. Each entry reads "code | name (toyak / username) ".
    ''' </summary>
    Private Sub LoadBank()
        With cmbBank
            Dim curText As String = .Text
            Dim mySql As String
            Dim MyTable As DataTable

            .Items.Clear()
            .Text = curText

            mySql = " SELECT * FROM br "
            MyTable = My_SELECT(myCon, mySql, "care")
            ' With no rows, the combo is left empty apart from the restored text.
            If MyTable.Rows.Count = 0 Then Exit Sub

            For Each MyRow As DataRow In MyTable.Rows
                cmbBank.Items.Add(Trim(MyRow("br_code") & "") + " | " + Trim(MyRow("br_myung") & "") + " (" + _
                                  Trim(MyRow("br_toyak") & "") + " / " + Trim(MyRow("br_username") & "") + ") ")

            Next
        End With
    End Sub

    ''' <summary>
    ''' Checked empties and disables the index 1 and 2 boxes of all three groups; unchecked only
    ''' re-enables them, without restoring their text.
    ''' </summary>
    Private Sub chkAdvanceMinusCare_CheckedChanged(sender As Object, e As EventArgs) Handles chkAdvanceMinusCare.CheckedChanged
        If sender.checked = True Then
            txtCareKumak1.Enabled = False
            txtCareKumak1.Text = ""
            txtEtcKumak1.Enabled = False
            txtEtcKumak1.Text = ""
            txtDaiperKumak1.Enabled = False
            txtDaiperKumak1.Text = ""
            txtCareKumak2.Enabled = False
            txtCareKumak2.Text = ""
            txtEtcKumak2.Enabled = False
            txtEtcKumak2.Text = ""
            txtDaiperKumak2.Enabled = False
            txtDaiperKumak2.Text = ""
        Else
            txtCareKumak1.Enabled = True
            txtEtcKumak1.Enabled = True
            txtDaiperKumak1.Enabled = True
            txtCareKumak2.Enabled = True
            txtEtcKumak2.Enabled = True
            txtDaiperKumak2.Enabled = True
        End If

        ' The advance option and chkBank are not left checked together.
        If chkAdvanceMinusCare.Checked = True Then chkBank.Checked = False
    End Sub

    ''' <summary>
    ''' Clears the shown chart, applies the sheet-specific setup, and reloads the list for the new
    ''' sheet.
    ''' </summary>
    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub

        chartClear()
        SheetCHangeLIst(sprList.ActiveSheetIndex)
        listLoad()
    End Sub

    ''' <summary>
    ''' The action buttons stay disabled while ibwonList runs. Afterwards the remembered row is
    ''' selected and scrolled to the top; row 0 is never reselected because 0 means none.
    ''' </summary>
    Private Sub listLoad()
        buttonEnabled(False)
        ibwonList()
        buttonEnabled(True)

        With sprList.ActiveSheet
            If DeRow <> 0 Then
                .SetActiveCell(DeRow, 0)
                .AddSelection(DeRow, 0, 1, 1)
                sprList.ShowCell(0, 0, DeRow, 0, VerticalPosition.Top, HorizontalPosition.Nearest)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Enables or disables every main action button at once, so listLoad can block them during a
    ''' reload.
    ''' </summary>
    Private Sub buttonEnabled(ByVal nEnabled As Boolean)
        btnSearch.Enabled = nEnabled
        btnBatch.Enabled = nEnabled
        btnBase.Enabled = nEnabled
        btnEtc.Enabled = nEnabled
        btnExit.Enabled = nEnabled
        btnform.Enabled = nEnabled
        btnManager.Enabled = nEnabled
        btnGB.Enabled = nEnabled
        btnTongjang.Enabled = nEnabled
    End Sub

End Class
