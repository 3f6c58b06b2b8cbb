' Stand-in for the maker's cspSeek library (which can't be had here), written from the callers in src.
Imports MySql.Data.MySqlClient

Namespace cspSeek

    ' Patient search over the host database (wj), loaded by file name through DllReflection.
    Public Class clsSeek

        ' Shows a modal search pre-filled with value. On a choice value becomes the 8-digit chart,
        ' two spaces and the name (characters 1-8 chart, 11 on name); otherwise "".
        Public Sub InjukSearch(rec As cspVarSetup.clsVarSetup.SuRec, con As MySqlConnection, mode As String, ByRef value As String)
            Using f As New frmSeek(rec.DBDir & "", con, Trim(value & ""))
                If f.ShowDialog() = DialogResult.OK Then
                    value = f.Chart.PadLeft(8, "0"c) & "  " & f.Suname
                Else
                    value = ""
                End If
            End Using
        End Sub

    End Class

    Friend Class frmSeek
        Inherits Form

        Private ReadOnly _db As String
        Private ReadOnly _con As MySqlConnection
        Private ReadOnly txtFind As New TextBox
        Private ReadOnly btnFind As New Button
        Private ReadOnly lvList As New ListView
        Private ReadOnly btnOk As New Button
        Private ReadOnly btnCancel As New Button

        Public Chart As String = ""
        Public Suname As String = ""

        Public Sub New(db As String, con As MySqlConnection, text As String)
            _db = db
            _con = con
            Me.Text = "환자 검색"
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MinimizeBox = False
            Me.MaximizeBox = False
            Me.ClientSize = New Size(420, 380)

            txtFind.SetBounds(10, 10, 300, 23)
            txtFind.Text = text
            btnFind.SetBounds(320, 9, 90, 25)
            btnFind.Text = "검색"
            lvList.SetBounds(10, 42, 400, 290)
            lvList.View = View.Details
            lvList.FullRowSelect = True
            lvList.MultiSelect = False
            lvList.HideSelection = False
            lvList.Columns.Add("차트번호", 100)
            lvList.Columns.Add("수진자명", 150)
            lvList.Columns.Add("생년월일", 120)
            btnOk.SetBounds(220, 342, 90, 28)
            btnOk.Text = "선택"
            btnCancel.SetBounds(320, 342, 90, 28)
            btnCancel.Text = "취소"
            btnCancel.DialogResult = DialogResult.Cancel
            Me.CancelButton = btnCancel
            Me.Controls.AddRange(New Control() {txtFind, btnFind, lvList, btnOk, btnCancel})

            AddHandler btnFind.Click, Sub() LoadList()
            AddHandler txtFind.KeyDown, AddressOf txtFind_KeyDown
            AddHandler lvList.DoubleClick, Sub() Choose()
            AddHandler lvList.KeyDown, AddressOf lvList_KeyDown
            AddHandler btnOk.Click, Sub() Choose()
            AddHandler Me.Shown, Sub() LoadList()
        End Sub

        Private Sub txtFind_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                LoadList()
            End If
        End Sub

        Private Sub lvList_KeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then
                e.SuppressKeyPress = True
                Choose()
            End If
        End Sub

        ' Patients whose chart or name contains the typed text.
        Private Sub LoadList()
            lvList.Items.Clear()
            Dim tbl As String = If(_db = "", "wj", "`" & _db.Replace("`", "") & "`.wj")
            Dim s As String = " SELECT wj_chart, wj_suname, wj_birthday FROM " & tbl &
                              " WHERE wj_chart LIKE @f OR wj_suname LIKE @f ORDER BY wj_chart LIMIT 1000 "
            Try
                Using cmd As New MySqlCommand(s, _con)
                    cmd.Parameters.AddWithValue("@f", "%" & Trim(txtFind.Text) & "%")
                    Using r As MySqlDataReader = cmd.ExecuteReader()
                        While r.Read()
                            Dim it As New ListViewItem(Trim(r("wj_chart") & ""))
                            it.SubItems.Add(Trim(r("wj_suname") & ""))
                            Dim b As String = Trim(r("wj_birthday") & "")
                            If b.Length = 8 Then b = b.Substring(0, 4) & "-" & b.Substring(4, 2) & "-" & b.Substring(6, 2)
                            it.SubItems.Add(b)
                            lvList.Items.Add(it)
                        End While
                    End Using
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
            If lvList.Items.Count > 0 Then
                lvList.Items(0).Selected = True
                If lvList.Items.Count = 1 Then lvList.Focus()
            End If
        End Sub

        Private Sub Choose()
            If lvList.SelectedItems.Count = 0 Then Exit Sub
            Chart = lvList.SelectedItems(0).Text
            Suname = lvList.SelectedItems(0).SubItems(1).Text
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End Sub

    End Class

End Namespace
