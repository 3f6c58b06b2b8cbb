' Lets the user pick a vender code from a combo box and hands the choice back through CVen when
' the form closes. The constructor fills the combo from active vender rows and makes pnlTop and
' lbSub drag the borderless window. Clicks on Add or Exit are ignored until Load has set
' FormLoadChk. Add closes only when a code can be read from the combo text, while Exit clears
' CVen.
Imports cspModCommon

Public Class frmCareChangeVender


    ''' <summary>
    ''' Gates button clicks. It is false until Load runs, and LoadVenCombo clears it briefly while
    ''' it writes the combo text.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    Friend CVen As String

    Private mousePoint As Point

    Sub New()

        ' 이 호출은 디자이너에 필요합니다.

        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        LoadVenCombo()

        DragEvent(pnlTop)
        DragEvent(lbSub)

    End Sub


    Private Sub frmCareChangeVender_Load(sender As Object, e As EventArgs) Handles Me.Load
        FormLoadChk = True

    End Sub

    Private Sub frmCareChangeVender_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click, btnExit.Click
        If Not FormLoadChk Then Exit Sub

        Select Case sender.name
            Case btnExit.Name

                CVen = ""
                Me.Close()
            Case btnAdd.Name

                ' The code is the first four characters of the trimmed text. For example, "1234 |
                ' name" gives "1234", and the fixed first entry gives "9999".
                CVen = Microsoft.VisualBasic.Left(Trim(cmbVender.Text), 4)
                If CVen = "" Then
                    Msg("거래처를 선택해 주세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
                Me.Close()

        End Select
    End Sub


    Private Sub LoadVenCombo()
        Dim MeisterSql As String
        Dim MeisterData As DataTable

        ' When OldText is blank, OldBun is empty unless a loaded row's code equals mUsrR.Bu.
        Dim OldBun As String = Microsoft.VisualBasic.Left(Trim(cmbVender.Text), 4)
        Dim OldText As String = cmbVender.Text

        cmbVender.Items.Clear()

        cmbVender.Items.Add("9999 | 미등록")

        MeisterSql = " SELECT vender_auto, vender_nm FROM vender WHERE vender_endymd >= '" & Format(Today, "yyyyMMdd") & "' AND vender_dc = '0' "
        ' Users whose Part is not "9" see only their own vender. Backslashes and quotes are
        ' doubled before the value is embedded.
        If mUsrR.Part <> "9" Then
            MeisterSql += " AND vender_auto = '" & Replace(Replace(mUsrR.Bu & "", "\", "\\"), "'", "''") & "' "
        End If

        MeisterData = My_SELECT(myCon, MeisterSql, "care")

        ' With no rows, only the fixed entry exists, so it is selected.
        If MeisterData.Rows.Count = 0 Then


            cmbVender.SelectedIndex = 0
            Exit Sub
        End If

        For Each MeisterROW As DataRow In MeisterData.Rows

            cmbVender.Items.Add(Trim(MeisterROW("vender_auto") & "") & " | " & Trim(MeisterROW("vender_nm") & ""))

            If Trim(MeisterROW("vender_auto") & "") = mUsrR.Bu Then
                OldBun = Trim(MeisterROW("vender_auto") & "") & " | " & Trim(MeisterROW("vender_nm") & "")
            End If
        Next

        If Trim(OldText) = "" Then


            If OldBun <> "" Then
                cmbVender.SelectedItem = OldBun
            Else
                cmbVender.SelectedIndex = 0
            End If

        Else
            FormLoadChk = False
            cmbVender.Text = OldText
            FormLoadChk = True

        End If


        MeisterData = Nothing
    End Sub


    Friend Sub DragMove_MouseDown(sender As Object, e As MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub
    Friend Sub DragMove_MouseMove(sender As Object, e As MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' mousePoint is in control coordinates, and the control moves with the form, so each
            ' move shifts the form by the pointer's offset.
            Me.Left = Me.Left + (e.X - mousePoint.X)
            Me.Top = Me.Top + (e.Y - mousePoint.Y)
        End If
    End Sub


    Friend Sub DragEvent(Ctrl As Control)

        AddHandler Ctrl.MouseDown, AddressOf DragMove_MouseDown
        AddHandler Ctrl.MouseMove, AddressOf DragMove_MouseMove
    End Sub


End Class
