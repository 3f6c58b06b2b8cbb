Imports cspModCommon

''' <summary>
''' Dialog for viewing and editing the memo of one caresunap row, identified by the CsAuto of the
''' snblRecord given to the constructor. On load it reads cs_memo into txtBon, and closes itself if
''' no row matches. Save writes the text back with an UPDATE, then logs the change with "U". Button
''' clicks are ignored until loading has finished.
''' </summary>
Friend Class frmCareBigo
    Dim FormLoadChk As Boolean = False
    Dim Snbl As modCareList.snblRecord

    Public Sub New(ByVal SnblR As modCareList.snblRecord)
        InitializeComponent()

        Snbl = SnblR
    End Sub

    Private Sub frmCareBigo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim CheckBigo As Boolean

        ListLoad(CheckBigo)

        FormLoadChk = True

        ' CheckBigo stays False only when ListLoad found no row, so the form closes before it is
        ' shown.
        If CheckBigo = False Then Me.Close()
    End Sub

    Private Sub frmCareBigo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareBigo_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtBon.Focus()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnSave.Click
        ' Guards against clicks arriving before Load has set the flag.
        If FormLoadChk = False Then Exit Sub

        ' Chooses the action by comparing the clicked control's Name with each button's Name.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnSave.Name
                If UserLevelChk("save") = False Then
                    LevelMsg()
                    Exit Sub
                End If

                BigoSave()
        End Select
    End Sub

    Private Sub BigoSave()
        Dim Bigo As String
        Dim sSql As String
        Dim CsAuto As Double

        CsAuto = Snbl.CsAuto

        Bigo = Join(Text_Return(txtBon), vbCrLf)
        ' Doubles backslashes and single quotes so the memo fits inside the quoted SQL literal.
        Bigo = Replace(Replace(Bigo, "\", "\\"), "'", "''")

        sSql = " UPDATE caresunap SET "
        sSql = sSql & " cs_memo = '" & Bigo & "' "
        sSql = sSql & " WHERE cs_auto = " & CsAuto

        Call My_EXECUTE(myCon, sSql, "care")

        Call CareSunapLog(CsAuto, "U")

        Popup("비고가 추가되었습니다.", Me, 2000)
    End Sub

    Private Sub ListLoad(ByRef CheckBigo As Boolean)
        Dim CsAuto As Double
        Dim sSql As String

        CsAuto = Snbl.CsAuto

        sSql = " SELECT cs_memo FROM caresunap "
        sSql = sSql & " WHERE cs_auto = " & CsAuto

        Dim Data As DataTable = My_SELECT(myCon, sSql, "care")

        If Data.Rows.Count = 0 Then
            Msg("수납내역이 없는 내역입니다.", MessageBoxButtons.OK, 1, "")
            CheckBigo = False

            Exit Sub
        Else
            CheckBigo = True
        End If

        ' Only reached when a row exists, so Rows(0) is present.
        txtBon.Text = Trim(Data.Rows(0)("cs_memo"))
    End Sub

End Class
