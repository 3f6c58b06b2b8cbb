''' <summary>
''' 수납내역 from the patient list's menu: one patient's receipts over all dates, read-only and
''' modeless. It is frmCareGb without the date and the cancel button; FormActing finds it by the
''' name "frmCareBill".
''' </summary>
Public Class frmCareBill
    Inherits frmCareGb

    Public Sub New(Chart As String, Suname As String)
        MyBase.New(mUsrR, Today, Chart, Suname)

        AllDates = True
        Me.Name = "frmCareBill"
        Me.Text = "수납내역"
        Me.StartPosition = FormStartPosition.CenterScreen
        dtiYmd.Visible = False
        btnCancel.Visible = False
        lbChart.Location = dtiYmd.Location
    End Sub

End Class
