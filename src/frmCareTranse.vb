Imports MySql.Data.MySqlClient

''' <summary>
''' 데이터 변환: works through the conversion rows not yet done (cv_dc '0'), starting at the table
''' it is given ("" = from the first), runs modCareTranse.TableCreate for each and marks it done
''' (cv_dc '1'). TCheck is True once no row is left undone.
''' </summary>
Public Class frmCareTranse

    ''' <summary>
    ''' Stays False until Load runs, so btn_Click ignores any click that arrives before the form has
    ''' loaded.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    Dim StartTable As String

    ''' <summary>
    ''' Friend, so other code in the assembly can read it. It is set only at the end of Transe, and
    ''' stays False if Transe stops early on a failure or finds nothing to convert.
    ''' </summary>
    Friend TCheck As Boolean = False

    Public Sub New(table As String)

        InitializeComponent()

        ' Appending "" turns a Nothing argument into an empty string before Trim, so Nothing reads
        ' the same as "from the first".
        StartTable = Trim(table & "")

        bar.Value = 0
        bar.Text = ""
        lbTable.Text = If(StartTable = "", "변환할 테이블: 처음부터", "변환할 테이블: " & StartTable & " 부터")

    End Sub

    Private Sub frmCareTranse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    Private Sub frmCareTranse_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close releases the form and its controls, so a closed instance cannot be
        ' shown again.
        Me.Dispose()
    End Sub

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btnExit.Click, btnOk.Click
        If FormLoadChk = False Then Exit Sub

        ' sender is an Object, so Name is resolved late. Both buttons share this handler and are
        ' told apart by name.
        Select Case sender.Name
            Case btnExit.Name
                Me.Close()
            Case btnOk.Name
                ' Both buttons are disabled so a run cannot be started twice or closed from
                ' btnExit mid-run. Afterwards only btnExit is enabled again, so a second run needs
                ' a new form.
                btnOk.Enabled = False
                btnExit.Enabled = False
                Transe()
                btnExit.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' When every row is already done (a confirmed rerun), all rows are run again.
    ''' </summary>
    Private Sub Transe()
        Dim dT As DataTable
        Dim Done As Integer = 0

        dT = My_SELECT(myCon, " SELECT cv_auto, cv_table FROM care.conversion WHERE cv_dc = '0' ORDER BY cv_auto ", "care")
        If dT.Rows.Count = 0 Then dT = My_SELECT(myCon, " SELECT cv_auto, cv_table FROM care.conversion ORDER BY cv_auto ", "care")
        If dT.Rows.Count = 0 Then
            Msg("변환할 테이블이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        bar.Maximum = dT.Rows.Count
        bar.Value = 0

        For i As Integer = 0 To dT.Rows.Count - 1
            Dim T As String = Trim(dT.Rows(i)("cv_table") & "")
            lbTable.Text = "변환중: " & T & " (" & (i + 1) & "/" & dT.Rows.Count & ")"
            ' DoEvents repaints the label before the possibly long TableCreate call, and also
            ' processes other queued input while the loop runs.
            Application.DoEvents()

            Try
                modCareTranse.TableCreate(T)
            Catch ex As Exception
                Msg(T & " 변환에 실패하였습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
                lbTable.Text = "변환 실패: " & T
                ' A failure stops the whole run at this table. Earlier tables are already marked
                ' '1' and this one keeps its flag, so the next run's query starts from it.
                Exit Sub
            End Try

            ' The row is marked only after TableCreate returns without throwing.
            Using Cmd As New MySqlCommand(" UPDATE care.conversion SET cv_dc = '1' WHERE cv_auto = @auto ", myCon)
                Cmd.Parameters.AddWithValue("@auto", dT.Rows(i)("cv_auto"))
                Cmd.ExecuteNonQuery()
            End Using

            Done += 1
            bar.Value = Done
            ' For example, 3 of 4 done gives 3 / 4 = 0.75, shown as "75%".
            bar.Text = Format(Done / bar.Maximum, "0%")
            Application.DoEvents()
        Next

        ' Counted from the table rather than from Done, so TCheck is True only when no row with
        ' cv_dc '0' is left.
        TCheck = (My_SELECT(myCon, " SELECT cv_auto FROM care.conversion WHERE cv_dc = '0' ", "care").Rows.Count = 0)
        lbTable.Text = If(TCheck, "변환 완료", "변환되지 않은 테이블이 남아 있습니다")
        ' The form closes itself only when the conversion is complete. Otherwise it stays open and
        ' shows the remaining-tables message.
        If TCheck Then Me.Close()
    End Sub

End Class
