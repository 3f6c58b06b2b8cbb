' Shows a looping progress bar that a 100 ms timer advances by 10 per tick.
Imports DevComponents.DotNetBar

Public Class frmCareLoading

    Private Sub frmCareLoading_Load(sender As Object, e As EventArgs) Handles Me.Load
        cBar.Maximum = 100
        cBar.Value = 0
        tmr.Interval = 100
        tmr.Start()
    End Sub

    Private Sub frmCareLoading_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        tmr.Stop()
        Me.Dispose()
    End Sub

    Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
        ' At 100 this tick only resets the bar, so one full cycle takes eleven ticks.
        If cBar.Value = 100 Then
            cBar.Value = 0
            Return
        End If
        cBar.Value += 10
    End Sub

End Class
