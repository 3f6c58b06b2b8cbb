''' <summary>
''' Loads two saved preferences into paired radio buttons when the form is built, and writes the
''' chosen options back to application settings on Save; one click handler serves both Save and Exit
''' and does nothing until Load has set the ready flag.
''' </summary>
Public Class frmCareSetting

    ''' <summary>
    ''' Set only in Load, so button clicks before then are ignored.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    Sub New()
        InitializeComponent()
        Call SetVal()
    End Sub

    Private Sub frmCareSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    Private Sub frmCareSetting_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub frmCareSetting_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        lbSub.Focus()
    End Sub

    ''' <summary>
    ''' Compares sender.name with each button's Name, so renaming a control changes which branch
    ''' runs.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click, btnExit.Click
        If FormLoadChk = False Then Exit Sub
        Select Case sender.name
            Case btnSave.Name
                Call SetSave()

            Case btnExit.Name
                Me.Close()
                Exit Sub
        End Select
    End Sub

    Private Sub SetSave()
        Dim ST As New My.MySettings
        If RbYoung1.Checked = True Then
            ST.YoungSuSet = "1"
        Else
            ST.YoungSuSet = "2"
        End If
        If rbLogo1.Checked = True Then
            ST.YoungLogoSet = True
        Else
            ST.YoungLogoSet = False
        End If
        ST.Save()
        ST = Nothing
        Popup("저장되었습니다.", Me, 2000)
    End Sub

    Private Sub SetVal()
        Dim ST As New My.MySettings
        ' Any stored value other than "1", including an empty one, selects RbYoung2.
        If ST.YoungSuSet = "1" Then
            RbYoung1.Checked = True
        Else
            RbYoung2.Checked = True
        End If
        If ST.YoungLogoSet = True Then
            rbLogo1.Checked = True
        Else
            rbLogo2.Checked = True
        End If
    End Sub

End Class
