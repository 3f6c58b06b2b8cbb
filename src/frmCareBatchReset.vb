' Lets the user edit one snbatch record: its scheduled date, three agreed amounts and a note.
' OpenForms fills the controls from a snbRecord, keeps it in csnbR and shows the form modally.
' SaveReset compares the edits with csnbR and validates them. It then recomputes the remaining
' balances, updates the row by snb_auto and writes a "U" log entry. The caller learns whether a
' save happened through the ByRef flag that OpenForms fills after the dialog closes.
Imports cspModCommon.modCommon
Imports cspModComSpread.modSpread

Public Class frmCareBatchReset

    ''' <summary>
    ''' Set only at the end of Load, so button clicks before loading finishes do nothing.
    ''' </summary>
    Private FormLoadChk As Boolean = False
    Private csnbR As snbRecord
    ''' <summary>
    ''' Becomes True only after a successful update; OpenForms hands it back to the caller.
    ''' </summary>
    Private onReset As Boolean = False

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        TxtCashEvent(0, 99999999999D, {txtCareKumak, txtDaiperKumak, txtEtcKumak})

    End Sub

    Private Sub frmCareBatchReset_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A user whose Rights.Etc1 is "F" can view the record but cannot save.
        If Rights.Etc1 = "F" Then
            btnSave.Enabled = False
        End If
        Me.FormLoadChk = True

    End Sub

    Private Sub frmCareBatchReset_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmCareBatchReset_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.lbSub.Focus()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnSave.Click

        If FormLoadChk = True Then
            ' Buttons are told apart by control name, so renaming a button breaks this dispatch.
            Select Case sender.name
                Case btnExit.Name : Me.Close()
                Case btnSave.Name
                    ' Checks the user level before saving; if it fails, LevelMsg is shown and
                    ' nothing is written.
                    If UserLevelChk("save") = False Then Call LevelMsg() : Exit Sub

                    Call SaveReset()
            End Select
        End If
    End Sub


    Friend Sub OpenForms(ByVal snbR As snbRecord, ByRef RtOnReset As Boolean)

        txtChart.Text = snbR.Chart
        txtSuname.Text = snbR.Suname
        txtSex.Text = snbR.Sex & " / " & snbR.Age
        txtIbYmd.Text = Format(Val(snbR.Ibymd), "0000-00-00")
        txtBscode.Text = BscodeStr(snbR.bsCode)
        txtFymd.Text = Format(Val(snbR.Fymd), "0000-00-00")
        txtLymd.Text = IIf(snbR.Lymd = "", "", Format(Val(snbR.Lymd), "0000-00-00"))
        dtpSnYmd.Value = Format(Val(snbR.Ymd), "0000-00-00")

        txtCareKumak.Text = snbR.careKumak
        txtDaiperKumak.Text = snbR.daiperKumak
        txtEtcKumak.Text = snbR.etcKumak

        txtChamgo.Text = snbR.Chamgo

        ' SaveReset later compares its edits against this stored record to find what changed.
        csnbR = snbR

        ' ShowDialog blocks until the form closes, so onReset already holds its final value on the
        ' next line.
        Me.ShowDialog()

        RtOnReset = onReset

    End Sub

    Private Sub SaveReset()

        Dim snbR As snbRecord = csnbR

        With snbR
            .Ymd = Format(dtpSnYmd.Value, "yyyyMMdd")
            .careKumak = CDbl(tVal(txtCareKumak.Text))
            .daiperKumak = CDbl(tVal(txtDaiperKumak.Text))
            .etcKumak = CDbl(tVal(txtEtcKumak.Text))
            .Chamgo = GetStr(Trim(txtChamgo.Text), 0)

            ' If nothing changed, a message is shown and the form stays open without touching the
            ' database.
            If Trim(csnbR.Ymd) = Trim(.Ymd) And
                csnbR.careKumak = .careKumak And
                csnbR.daiperKumak = .daiperKumak And
                csnbR.etcKumak = .etcKumak And
                Trim(csnbR.Chamgo) = Trim(.Chamgo) Then
                Call Msg("변경된 사항이 없습니다.!!", MessageBoxButtons.OK, 1, "") : Exit Sub
            End If

            ' Both values are digit strings in yyyyMMdd form, so comparing them as text gives date
            ' order.
            If Trim(.Ymd) < Trim(csnbR.Lymd) Then
                Call Msg("수납예정일자가 종료일자보다 작습니다.!!" & vbCrLf & " 수납예정일자를 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            ' Each new amount may not exceed its registered base amount. Only the first failing
            ' check is reported.
            If csnbR.baseCareKumak < .careKumak Then
                Call Msg("등록된 간병비 약정금액보다 더 큽니다..!!" & vbCrLf & " 간병비 약정금액을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            ElseIf csnbR.baseDaiperKumak < .daiperKumak Then
                Call Msg("등록된 기저귀 약정금액보다 더 큽니다..!!" & vbCrLf & " 기저귀 약정금액을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            ElseIf csnbR.baseEtcKumak < .etcKumak Then
                Call Msg("등록된 기타 약정금액보다 더 큽니다..!!" & vbCrLf & " 기타 약정금액을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim ChangeKumakFlag As Boolean = False
            If csnbR.careKumak <> .careKumak Then
                ' Each remaining balance shrinks by the amount's decrease. For example, rest
                ' 500000 with the amount lowered from 300000 to 200000 becomes 400000.
                .careRest = csnbR.careRest - (csnbR.careKumak - .careKumak)
                ChangeKumakFlag = True
            End If
            If csnbR.daiperKumak <> .daiperKumak Then
                .daiperRest = .daiperRest - (csnbR.daiperKumak - .daiperKumak)
                ChangeKumakFlag = True
            End If
            If csnbR.etcKumak <> .etcKumak Then
                .etcRest = .etcRest - (csnbR.etcKumak - .etcKumak)
                ChangeKumakFlag = True
            End If

            Dim SqlStr As String
            ' When every balance totals 0, the status becomes "2"; a nonzero total moves a "2"
            ' record back to 1. careTotal is re-summed from the three amounts.
            If ChangeKumakFlag Then
                Dim Total As Double = .careRest + .daiperRest + .etcRest
                Select Case Trim(csnbR.careCheck)
                    Case "1" : If Total = 0 Then .careCheck = "2"
                    Case "2" : If Total <> 0 Then .careCheck = 1
                    Case Else : If Total = 0 Then .careCheck = "2"
                End Select
                .careTotal = .careKumak + .daiperKumak + .etcKumak
            End If

            SqlStr = " UPDATE snbatch SET "
            SqlStr = SqlStr & " snb_ymd = '" & .Ymd & "', "
            ' Amount, balance, status and total columns are written only when an amount changed;
            ' the date and note are always written.
            If ChangeKumakFlag Then
                SqlStr = SqlStr & " snb_carecheck = '" & .careCheck & "', "
                SqlStr = SqlStr & " snb_carekumak = " & .careKumak & ", "
                SqlStr = SqlStr & " snb_daiperkumak = " & .daiperKumak & ", "
                SqlStr = SqlStr & " snb_etckumak = " & .etcKumak & ", "
                SqlStr = SqlStr & " snb_caretotal = " & .careTotal & ", "
                SqlStr = SqlStr & " snb_carerest = " & .careRest & ", "
                SqlStr = SqlStr & " snb_daiperrest = " & .daiperRest & ", "
                SqlStr = SqlStr & " snb_etcrest = " & .etcRest & ", "
            End If
            ' The note is escaped with MySqlHelper because it is free text inside quotes.
            SqlStr = SqlStr & " snb_chamgo = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(.Chamgo) & "' "
            SqlStr = SqlStr & " WHERE snb_auto = " & .Auto & " "
            Call My_EXECUTE(myCon, SqlStr, "care")

            ' Logs the edited record with the action code "U".
            Call SnbatchLog(snbR, "U")
        End With

        onReset = True
        Me.Close()
    End Sub
End Class
