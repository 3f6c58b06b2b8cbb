' Shows three outstanding balances passed to the constructor as rows 0, 1 and 2, and lets the user
' enter cash, card and discount amounts for each row. Each time an amount box loses focus, Gaesan
' recomputes that row's remaining balance. Save checks the user's level, copies all twelve values
' into snblR, sets Ok if any amount is positive, and closes the form. The form is disposed on
' close. Dragging the top panel or any of its direct child controls moves the window.
Imports DevComponents.DotNetBar
Imports cspModCommon.modCommon

Public Class frmCareSunapAdd
    ''' <summary>
    ''' Filled only by SaveCareSunap: row 0 goes to the care fields, row 1 to the daiper fields and
    ''' row 2 to the etc fields.
    ''' </summary>
    Friend snblR As modCareList.snblRecord

    ''' <summary>
    ''' Stays False when the form is closed with Exit, or saved with every amount zero.
    ''' </summary>
    Friend Ok As Boolean
    Private FormLoadChk As Boolean = False

    ''' <summary>
    ''' Cursor position inside the pressed control, captured on a left-button press and used as the
    ''' anchor while dragging.
    ''' </summary>
    Dim mousePoint As Point

    Public Sub New(ByVal oRest0 As Decimal, ByVal oRest1 As Decimal, ByVal oRest2 As Decimal)
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        modCareList.TxtCashEvent(0, 9999999999D, txtoRest0, txtoRest1, txtoRest2,
                                 txtCash0, txtCash1, txtCash2,
                                 txtCard0, txtCard1, txtCard2,
                                 txtHal0, txtHal1, txtHal2,
                                 txtRest0, txtRest1, txtRest2)

        ' Both the original and the remaining box start at the passed balance, so each row is
        ' already consistent before any payment is typed.
        txtoRest0.Text = oRest0
        txtRest0.Text = oRest0

        txtoRest1.Text = oRest1
        txtRest1.Text = oRest1

        txtoRest2.Text = oRest2
        txtRest2.Text = oRest2

        Ok = False

        ' Only direct children of pnlTop are wired, plus the panel itself.
        For Each obj As Control In pnlTop.Controls
            DragEvent(obj)
        Next
        DragEvent(pnlTop)

    End Sub

    Private Sub frmCareSunapAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' When Etc1 is "F", saving is impossible for the whole session, and only Exit remains.
        If modCareMain.Rights.Etc1 = "F" Then btnSave.Enabled = False

        FormLoadChk = True

    End Sub

    Private Sub frmCareSunapAdd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    Private Sub frmCareSunapAdd_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        lbSub.Focus()

    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnSave.Click
        ' Dispatches on the control's Name through late binding, since sender is typed as Object.
        Select Case sender.name
            Case btnExit.Name
                Me.Close()
            Case btnSave.Name
                ' A failed level check shows LevelMsg and exits, so nothing is written to snblR
                ' and Ok stays False.
                If modCareMain.UserLevelChk("save") = False Then
                    Call modCareMain.LevelMsg() : Exit Sub

                Else
                    Call SaveCareSunap()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Index must be 0, 1 or 2. Any other value leaves the text boxes as Nothing, and reading them
    ''' throws.
    ''' </summary>
    Private Function Gaesan(ByVal Index As Integer) As Boolean
        Dim txtoReset As DevComponents.DotNetBar.Controls.TextBoxX = Nothing
        Dim txtCash As DevComponents.DotNetBar.Controls.TextBoxX = Nothing
        Dim txtCard As DevComponents.DotNetBar.Controls.TextBoxX = Nothing
        Dim txtHal As DevComponents.DotNetBar.Controls.TextBoxX = Nothing
        Dim txtReset As DevComponents.DotNetBar.Controls.TextBoxX = Nothing

        Dim oRest, Cash, Card, Hal, oTemp As Decimal

        Select Case Index
            Case 0
                txtoReset = txtoRest0
                txtCash = txtCash0
                txtCard = txtCard0
                txtHal = txtHal0

                txtReset = txtRest0
            Case 1
                txtoReset = txtoRest1
                txtCash = txtCash1
                txtCard = txtCard1
                txtHal = txtHal1

                txtReset = txtRest1
            Case 2
                txtoReset = txtoRest2
                txtCash = txtCash2
                txtCard = txtCard2
                txtHal = txtHal2

                txtReset = txtRest2
        End Select
        oTemp = modCareList.tVal(txtoReset.Text)
        Cash = modCareList.tVal(txtCash.Text)
        Card = modCareList.tVal(txtCard.Text)
        Hal = modCareList.tVal(txtHal.Text)

        ' Example: original 50000, cash 30000, card 10000, discount 5000 gives 5000. An
        ' overpayment leaves the remaining box unchanged and returns False.
        oRest = oTemp - (Cash + Card + Hal)
        If oRest < 0 Then
            Call cspModCommon.modCommon.Msg("수납금액이 미납금액보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        Else
            txtReset.Text = oRest
            Return True
        End If
    End Function

    ''' <summary>
    ''' On overpayment the box just left is reset to 0 and the row recalculated. Example: with
    ''' original 50000 and cash 30000, entering card 25000 is rejected, card becomes 0, and
    ''' remaining becomes 20000.
    ''' </summary>
    Private Sub txtCash0_Leave(sender As Object, e As EventArgs) Handles txtCash0.Leave, txtCard0.Leave, txtHal0.Leave
        If Gaesan(0) = False Then
            sender.Text = 0
            Gaesan(0)
        End If
    End Sub
    Private Sub txtCash1_Leave(sender As Object, e As EventArgs) Handles txtCash1.Leave, txtCard1.Leave, txtHal1.Leave
        If Gaesan(1) = False Then
            sender.Text = 0
            Gaesan(1)
        End If
    End Sub
    Private Sub txtCash2_Leave(sender As Object, e As EventArgs) Handles txtCash2.Leave, txtCard2.Leave, txtHal2.Leave
        If Gaesan(2) = False Then
            sender.Text = 0
            Gaesan(2)
        End If
    End Sub
    Private Sub txtCash0_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCash2.KeyDown, txtCard2.KeyDown, txtCash1.KeyDown,
                                                                               txtCard1.KeyDown, txtCash0.KeyDown, txtCard0.KeyDown,
                                                                               txtHal2.KeyDown, txtHal1.KeyDown, txtHal0.KeyDown
        ' Enter moves focus onward like Tab, which also fires the Leave recalculation.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
    End Sub


    Private Sub SaveCareSunap()

        ' The remaining values are read from the Rest boxes, which hold the result of the last
        ' accepted Gaesan call rather than a fresh calculation.
        snblR.careKumak = CDbl(modCareList.tVal(txtCash0.Text))
        snblR.careCardKumak = CDbl(modCareList.tVal(txtCard0.Text))
        snblR.careDcKumak = CDbl(modCareList.tVal(txtHal0.Text))
        snblR.careRest = CDbl(modCareList.tVal(txtRest0.Text))

        snblR.daiperKumak = CDbl(modCareList.tVal(txtCash1.Text))
        snblR.daiperCardKumak = CDbl(modCareList.tVal(txtCard1.Text))
        snblR.daiperDcKumak = CDbl(modCareList.tVal(txtHal1.Text))
        snblR.daiperRest = CDbl(modCareList.tVal(txtRest1.Text))

        snblR.etcKumak = CDbl(modCareList.tVal(txtCash2.Text))
        snblR.etcCardKumak = CDbl(modCareList.tVal(txtCard2.Text))
        snblR.etcDcKumak = CDbl(modCareList.tVal(txtHal2.Text))
        snblR.etcRest = CDbl(modCareList.tVal(txtRest2.Text))

        ' Only the nine paid or discount amounts decide Ok. A row with a nonzero remaining balance
        ' and no payment does not count.
        If snblR.careKumak > 0 Or snblR.careCardKumak > 0 Or snblR.careDcKumak > 0 _
                Or snblR.daiperKumak > 0 Or snblR.daiperCardKumak > 0 Or snblR.daiperDcKumak > 0 _
                Or snblR.etcKumak > 0 Or snblR.etcCardKumak > 0 Or snblR.etcDcKumak > 0 Then
            Ok = True
        End If

        ' Closing triggers FormClosed, which disposes the form whether or not Ok was set.
        Me.Close()
    End Sub

    ' 드레그로 이동하기
    Friend Sub DragMove_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Friend Sub DragMove_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Because the pressed control moves with the form, shifting by the cursor's offset
            ' from mousePoint keeps the grab point under the cursor.
            Me.Left += (e.X - mousePoint.X)
            Me.Top += (e.Y - mousePoint.Y)
        End If
    End Sub

    Friend Sub DragEvent(ByVal Ctrl As Control)
        AddHandler Ctrl.MouseDown, New System.Windows.Forms.MouseEventHandler(AddressOf DragMove_MouseDown)
        AddHandler Ctrl.MouseMove, New System.Windows.Forms.MouseEventHandler(AddressOf DragMove_MouseMove)
    End Sub

End Class
