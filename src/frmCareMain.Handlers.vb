' Sets up and drives the main care payment form. The constructor fills the section combo, builds a
' second list sheet by cloning the first, tags columns and sets the date pickers to now. The Load
' handler then checks a rights flag, loads banks, starts a 500 ms timer and only then sets
' FormLoadChk. Handlers that test FormLoadChk do nothing before that point. One click handler
' sends every toolbar button to its routine by the sender's name, and closing the form closes the
' database connection.
Option Explicit On
Imports FarPoint.Win.Spread.CellType
Imports System.Text.Encoding
Partial Public Class frmCareMain
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stays False until Load finishes, so change and click events raised while the constructor
    ''' fills controls return at once instead of reloading lists.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private AutoLogout_Min As Integer = 60
    Private CareChart As String = ""
    ''' <summary>
    ''' Set once, when the form is created, to today's date as eight digits (year, month, day) with
    ''' no separators.
    ''' </summary>
    Private CareYmd As String = Format(Today, "yyyyMMdd")
    Private _serviceYmd As String = ""
    Private SYesNo As Boolean = False
    Private YoungSuCnt As Integer = 0
    Private YoungSuCnt2 As Integer = 0
    Private _idleStopwatch As Stopwatch = New Stopwatch()
    ''''''키보드 제어
    Private KeyEnumArr() As Integer = {8, 13, 19, 27, 33, 34, 35, 36, 37, 38, 39, 40, 44, 45, 46,
48, 49, 50, 51, 52, 53, 54, 55, 56, 57, 65, 66, 67, 68, 69, 70, 71, 72,
73, 74, 75, 76, 77, 78, 79, 80, 81, 82, 83, 84, 85, 86, 87, 88,
89, 90, 92, 93, 96, 97, 98, 99, 100, 101, 102, 103, 104, 105, 106, 107,
109, 110, 111, 112, 113, 114, 115, 116, 117, 118, 119, 120, 121, 122, 123, 144, 145, 160, 161, 162, 163,
164, 165, 186, 187, 188, 189, 190, 191, 192, 219, 220, 221, 222}

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Me.DoubleBuffered = True 'This property is set to true to make the program more responsive
        modComSpread.SpreadSetCursor(Me)

        Dim sht2 As FarPoint.Win.Spread.SheetView

        ' Makes the same call for indexes 0, 1 and 2 of txtCareKumak, txtDaiperKumak and
        ' txtEtcKumak, each time with 0 and 999999999999 as the bounds.
        For i As Integer = 0 To 2
            TxtCashEvent(0, 999999999999D, txtCareKumak(i), txtDaiperKumak(i), txtEtcKumak(i))
        Next

        _currentUser = mUsrR

        ' Each item starts with its own index digit, so item text and SelectedIndex stay in step;
        ' adding or reordering items breaks that match.
        With cmbSection
            .Items.Add("0 해당일자")
            .Items.Add("1 해당월")
            .Items.Add("2 퇴원환자미납")
            .Items.Add("3 전체")
            .Items.Add("4 입원환자리스트")
            .Items.Add("5 당일퇴원환자")

        End With

        ' DeRow is reset here and again whenever the section changes, before the list reloads.
        DeRow = 0

        sprList.Sheets(0).SheetName = "대기"
        ' The clone copies sheet 0's columns and headers, so the "완료" sheet has the same layout as
        ' the "대기" sheet.
        sht2 = sprList.Sheets(0).Clone()
        sht2.SheetName = "완료"
        sprList.Sheets.Add(sht2)

        ''대기시트와 완료시트의 전체 칼럼에 태크값 대입 (칼럼 관련 기타 옵션 사용의 편리함을 위해서)
        Dim sh2 As FarPoint.Win.Spread.SheetView
        For Each sh2 In {sprList.Sheets(0), sprList.Sheets(1)}
            For sxC As Integer = 0 To sh2.ColumnCount - 1 Step 1
                sh2.Columns(sxC).Tag = Trim(sh2.ColumnHeader.Cells(0, sxC).Value)
            Next
            ' Only clears the loop variable; the next pass assigns it again.
            sh2 = Nothing
        Next

        sprList.Sheets(0).RowCount = 0
        sprBatch.Sheets(0).RowCount = 0

        dtiYmd.Value = Now
        dtiSnYmd.Value = Now
        dtiBankDate.Value = Now

        LoadVenCombo()

        sprBatch.Sheets(0).Columns("수납종류").Visible = False

        ' The ID is compared case-insensitively against two names. The button is only ever made
        ' visible here, never hidden.
        If UCase(mUsrR.ID) = "ADMIN" Or UCase(mUsrR.ID) = "ADMINISTRATOR" Then
            BtnDataTranse.Visible = True
        End If

    End Sub

    Private Sub frmCareMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Exit Sub skips the rest of Load, so FormLoadChk stays False and every guarded handler
        ' keeps ignoring input while the form closes.
        If Rights.Etc3 = "F" Then
            modCommon.Msg("현재 회원님은 프로그램의 사용권한이 없습니다." & vbCrLf & "프로그램을 사용하시려면 관리자에게 문의하세요.")
            Me.Close()
            Exit Sub
        End If

        LoadBank()

        MenuCaption()

        LevelChk()

        modCareUser.MUserID = mUsrR.ID

        ' The timer starts before FormLoadChk is set, so its first tick can come after the form is
        ' marked loaded.
        tmrLog.Interval = 500

        tmrLog.Start()
        FormLoadChk = True

    End Sub
    Private Sub frmCareMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closes the database connection when the form goes away.
        DBClose()
        Me.Dispose()
    End Sub
    Private Sub frmCareMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSubject.Focus()
    End Sub

    ''' <summary>
    ''' sender is late-bound, so its name is read at run time and matched against each button's
    ''' Name. A button added to Handles needs a matching Case, or its click does nothing.
    ''' </summary>
    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnPbAdd.Click,
        btnSearch.Click, btnTongjang.Click, btnSunap.Click, btnBatchCareList.Click,
        btnCancel.Click, btnPrtSet.Click, btnPgSet.Click,
        btnExit.Click, btnInitial.Click, btnPatientBase.Click, btnGB.Click, btnBatchList.Click,
        btnExceptGaesan.Click, btnManagement.Click, btnVender.Click, btnPaymnetVender.Click, btnFormList.Click,
        btnAdvenceList.Click, btnExcel.Click, btnBatch.Click, btnPSunap.Click, btnSunapPrt.Click, btnFormAdd.Click, btnPSunapDel.Click,
        btnOneGaesan.Click, BtnDataTranse.Click

        ' Ignores clicks until Load has completed its rights check and setup.
        If FormLoadChk = False Then Exit Sub

        Select Case sender.name
            Case btnExit.Name
                Me.Close()

            Case btnBatchList.Name
                LoadCareSunapList()

            Case btnBatchCareList.Name
                LoadCareList()

            Case btnPbAdd.Name
                LoadPb()

            Case btnPatientBase.Name
                LoadCareInformation()

            Case btnInitial.Name
                LoadCareBatchInitail()

            Case btnBatch.Name
                LoadBatch()

            Case btnTongjang.Name
                LoadTongjang()
            Case btnGB.Name
                LoadGb()
                listLoad()

            ' Cancel and Search both clear the current chart and then reload the list.
            Case btnCancel.Name, btnSearch.Name
                chartClear()

                listLoad()

            Case btnManagement.Name
                LoadManagement()

            Case btnVender.Name
                LoadVender()

            Case btnPSunap.Name
                ' Only btnPSunap, btnSunap, btnSunapPrt and btnOneGaesan are gated by the
                ' save-level check in this handler.
                If UserLevelChk("save") = False Then LevelMsg() : Exit Sub
                LoadSunnap()

            Case btnSunap.Name, btnSunapPrt.Name
                If UserLevelChk("save") = False Then LevelMsg() : Exit Sub
                ' Passes the button name so AddSunap can tell plain save from save-and-print.
                AddSunap(sender.name)

            Case btnOneGaesan.Name
                If UserLevelChk("save") = False Then LevelMsg() : Exit Sub
                SaveOneGaesan()

            Case btnExceptGaesan.Name
                SvaeExceptGaesan()

            Case btnPaymnetVender.Name
                LoadAddVender()

            Case btnFormList.Name
                LoadForm()

            Case btnAdvenceList.Name
                LoadAdvence()

            Case btnExcel.Name
                LoadExcel()

            Case btnPrtSet.Name
                LoadPrtSet()

            Case btnPgSet.Name
                LoadPgSet()

            Case btnFormAdd.Name
                SaveFormList()
            Case BtnDataTranse.Name
                ChangeData()
            Case btnPSunapDel.Name
                Refund()
        End Select

    End Sub

    Private Sub cmbBank_Enter(sender As Object, e As EventArgs) Handles cmbBank.Enter
        ' Reloads the bank list each time the combo gets focus, so it reflects the current data.
        LoadBank()
    End Sub

    Private Sub cmbSection_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSection.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        DeRow = 0
        listLoad()

    End Sub

    Private Sub chkBank_CheckedChanged(sender As Object, e As EventArgs) Handles chkBank.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        ' Unchecking disables the group box and blanks the six amount boxes, so stale amounts
        ' can't be used.
        If sender.checked = True Then
            gbTongJang.Enabled = True

        Else
            gbTongJang.Enabled = False
            txtCareKumak1.Text = ""
            txtDaiperKumak1.Text = ""
            txtEtcKumak1.Text = ""
            txtCareKumak2.Text = ""
            txtDaiperKumak2.Text = ""
            txtEtcKumak2.Text = ""
        End If
        ' Checking the bank option always unchecks chkAdvanceMinusCare, so the two stay mutually
        ' exclusive from this side.
        If chkBank.Checked = True Then chkAdvanceMinusCare.Checked = False
    End Sub

End Class
