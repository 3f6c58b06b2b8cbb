' Keeps the rows of table br in step with the sprList grid and four text boxes. LoadBank fills the
' grid with every row, a grid click copies that row into the boxes, and Save or Delete write the
' boxes back to the table and then reload the grid. Button clicks are ignored until the Load
' handler has run LoadBank and Clear. Save and Delete are gated by modCareMain.UserLevelChk, and
' both build SQL by joining values passed through MySqlHelper.EscapeString.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspModComSpread.modComSpread
Imports MySql.Data.MySqlClient

Public Class frmCareBank
    ''' <summary>
    ''' Set True only at the end of the Load handler, so btn_Click does nothing before the grid and
    ''' boxes are first filled.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        ' =================================
        ' 스프레드를 커서모양으로 변경
        ' =================================
        Call modComSpread.SpreadSetCursor(Me)

        ' Empties the grid at construction so no rows show before LoadBank runs.
        sprList.Sheets(0).RowCount = 0

    End Sub
    ''' <summary>
    ''' 폼로드
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmCareBank_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call LoadBank()
        Call Clear()
        FormLoadChk = True
    End Sub
    ''' <summary>
    ''' 폼종료
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmCareBank_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' 포커스
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmCareBank_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub
    ''' <summary>
    ''' 버튼클릭
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnCancel.Click, btnDelete.Click, btnExit.Click, btnSave.Click
        ' Clicks that arrive before the Load handler finishes are dropped.
        If FormLoadChk = False Then Exit Sub
        ' sender is Object, so name is resolved late-bound and compared with the Name of the four
        ' buttons wired in Handles.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnCancel.Name
                Call Clear()
            Case btnDelete.Name
                ' The permission check runs first, and on failure the grid is not reloaded.
                If modCareMain.UserLevelChk("delete") = False Then
                    Call modCareMain.LevelMsg()
                    Exit Sub
                End If
                ' The reload runs even when DeleteBank deleted nothing (empty code) or SaveBank
                ' stopped on a validation message.
                Call DeleteBank()
                Call LoadBank()
            Case btnSave.Name
                If modCareMain.UserLevelChk("save") = False Then
                    Call modCareMain.LevelMsg()
                    Exit Sub
                End If
                Call SaveBank()
                Call LoadBank()
        End Select
    End Sub
    ''' <summary>
    ''' 리스트 클릭
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        Dim Bank As modCareList.Bank
        Dim SP As SheetView = sprList.Sheets(0)
        With Bank
            ' Cells are found by column key, so the grid's columns must carry these four keys.
            ' Each value is trimmed before it goes into the boxes.
            .Code = Trim(SP.Cells(e.Row, SP.Columns("코드").Index).Value)
            .Branch = Trim(SP.Cells(e.Row, SP.Columns("은행명").Index).Value)
            .Name = Trim(SP.Cells(e.Row, SP.Columns("예금주명").Index).Value)
            .Number = Trim(SP.Cells(e.Row, SP.Columns("계좌번호").Index).Value)
        End With
        SP = Nothing

        ' The code box holds the key of the row, so a save after editing the other boxes rewrites
        ' that row.
        txtCode.Text = Bank.Code
        txtBank.Text = Bank.Branch
        txtName.Text = Bank.Name
        txtNumber.Text = Bank.Number
    End Sub
    ''' <summary>
    ''' 리스트로드
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadBank()
        ' There is no ORDER BY, so the grid shows rows in whatever order the server returns them.
        Dim vQuery As String = " SELECT * FROM br "
        Dim vDt As DataTable = My_SELECT(myCon, vQuery, "care")
        Dim SP As SheetView = sprList.Sheets(0)
        ' The row count is reset before the early exit, so an empty table leaves an empty grid.
        SP.RowCount = 0
        If vDt.Rows.Count = 0 Then Exit Sub

        SP.RowCount = vDt.Rows.Count

        Dim nRow As Integer = 0
        For Each vRow As DataRow In vDt.Rows
            ' Appending "" turns a DBNull into an empty string before Trim.
            SP.Cells(nRow, SP.Columns("코드").Index).Value = Trim(vRow.Item("br_code") & "")
            SP.Cells(nRow, SP.Columns("은행명").Index).Value = Trim(vRow.Item("br_myung") & "")
            SP.Cells(nRow, SP.Columns("예금주명").Index).Value = Trim(vRow.Item("br_username") & "")
            SP.Cells(nRow, SP.Columns("계좌번호").Index).Value = Trim(vRow.Item("br_toyak") & "")
            nRow += 1
        Next
        SP = Nothing
        vDt = Nothing
    End Sub
    ''' <summary>
    ''' 화면클리어
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()
        txtCode.Text = ""
        txtBank.Text = ""
        txtName.Text = ""
        txtNumber.Text = ""
    End Sub
    ''' <summary>
    ''' 저장
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveBank()
        Dim Bank As modCareList.Bank
        With Bank
            .Code = Trim(txtCode.Text)
            .Branch = Trim(txtBank.Text)
            .Name = Trim(txtName.Text)
            .Number = Trim(txtNumber.Text)
        End With

        ' The first failing check shows its message, focuses its box and stops the save. For
        ' example, code "12a" passes the empty check but fails IsNumeric.
        If Bank.Code = "" Then
            Call Msg("코드번호가 맞지 않습니다.", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        ElseIf IsNumeric(Bank.Code) = False Then
            Call Msg("코드번호는 숫자만 입력하실 수 있습니다.", MessageBoxButtons.OK, 1, "")
            txtCode.Focus()
            Exit Sub
        ElseIf Bank.Branch = "" Then
            Call Msg("은행명이 없습니다..", MessageBoxButtons.OK, 1, "")
            txtBank.Focus()
            Exit Sub
        ElseIf Bank.Name = "" Then
            Call Msg("예금주명이 없습니다..", MessageBoxButtons.OK, 1, "")
            txtName.Focus()
            Exit Sub
        ElseIf Bank.Number = "" Then
            Call Msg("계좌번호가 없습니다..", MessageBoxButtons.OK, 1, "")
            txtNumber.Focus()
            Exit Sub
        End If

        ' With MySQL REPLACE, if br_code is a primary or unique key, a row with the same code is
        ' replaced; otherwise a new row is inserted.
        Dim vQuery As String = " REPLACE INTO br(br_code, br_myung, br_username, br_toyak) "
        vQuery += " VALUES( '" & MySqlHelper.EscapeString(Bank.Code) & "', " & "'" & MySqlHelper.EscapeString(Bank.Branch) & "', " & "'" & MySqlHelper.EscapeString(Bank.Name) & "', " & "'" & MySqlHelper.EscapeString(Bank.Number) & "' ) "
        Call My_EXECUTE(myCon, vQuery, "care")
        Call modCareMain.Popup("저장 되었습니다", Me, 2000)
    End Sub
    ''' <summary>
    ''' 삭제
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeleteBank()
        Dim vQuery As String
        Dim vCode As String = ""
        vCode = Trim(txtCode.Text)
        ' An empty code deletes nothing and shows no message, yet the caller still reloads the
        ' grid.
        If vCode = "" Then    '빈칸일경우
        Else
            vQuery = " DELETE FROM br WHERE br_code = '" & MySqlHelper.EscapeString(vCode) & "' "
            Call My_EXECUTE(myCon, vQuery, "care")
            Call modCareMain.Popup("삭제 되었습니다", Me, 2000)
        End If
    End Sub
    ''' <summary>
    ''' 엔터
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtNumber_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCode.KeyDown, txtBank.KeyDown, txtName.KeyDown
        ' Enter acts like Tab and moves focus to the next control in tab order. This applies only
        ' to the three boxes listed in Handles.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' 코드 입력 체크
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtCode_TextChanged(sender As Object, e As EventArgs) Handles txtCode.TextChanged
        ' Input longer than 7 characters shows a message and is cut to its first 7. For example,
        ' pasting "12345678" leaves "1234567". The assignment raises TextChanged again, but at
        ' length 7 the check no longer fires.
        If txtCode.Text.Length > 7 Then
            Call Msg("코드는 7자리 까지 입력 가능합니다.", MessageBoxButtons.OK, 1, "")
            txtCode.Text = Strings.Left(txtCode.Text, 7)
        End If
    End Sub
End Class
