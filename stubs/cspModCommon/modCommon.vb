' Stand-in for the maker's cspModCommon library (which can't be had here), written from the callers in src.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Net.Sockets
Imports MySql.Data.MySqlClient

Namespace cspModCommon

    Public Module modCommon

        Public Structure wksRecord
            Public SangHo As String
        End Structure

        Public myCon As MySqlConnection
        Public WSREC As cspVarSetup.clsVarSetup.SuRec
        Public WKSREC(9) As wksRecord
        Public COMNAME As String = ""
        Public COMIP As String = ""
        Public APPPATH As String = ""
        Public BasePath As String = ""
        Public USERNAME As String = ""
        Public LogoutTimerMessage As String = ""

        ' The folder of this dll (beside EvraVo.exe, or a test's bin folder).
        Private Function LibDir() As String
            Return Path.GetDirectoryName(GetType(modCommon).Assembly.Location)
        End Function

#Region "Settings and database"

        ' Reads EvraVo.ini (key=value lines) beside this dll, fills WSREC, WKSREC(1).SangHo and
        ' BasePath, and opens myCon. False after a message when the file is missing or the server
        ' can't be reached.
        Public Function DbConLoad(Optional showMsg As Boolean = True) As Boolean
            BasePath = LibDir()
            Dim iniFile As String = Path.Combine(BasePath, "EvraVo.ini")
            If Not File.Exists(iniFile) Then
                If showMsg Then Msg("설정 파일이 없습니다." & vbCrLf & iniFile, MessageBoxButtons.OK, 2, "")
                Return False
            End If

            Dim kv As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each line As String In File.ReadAllLines(iniFile, New Text.UTF8Encoding(False))
                Dim p As Integer = line.IndexOf("="c)
                If p <= 0 Then Continue For
                kv(line.Substring(0, p).Trim()) = line.Substring(p + 1).Trim()
            Next
            Dim v = Function(k As String) As String
                        Dim s As String = ""
                        If kv.TryGetValue(k, s) Then Return s
                        Return ""
                    End Function

            WSREC.DBDir = v("DBDir")
            WSREC.UserDir = v("UserDir")
            WSREC.PassWord = v("SitePassword")
            WSREC.DBEtc = v("DBEtc")
            WSREC.Setup118 = v("Setup118")
            WSREC.Setup199 = v("Setup199")
            WKSREC(1).SangHo = v("SangHo")

            Try
                Dim cs As String = "SERVER=" & v("Server") & ";"
                cs &= "PORT=" & v("Port") & ";"
                cs &= "UID=" & v("UserID") & ";"
                cs &= "PWD=" & v("DbPassword") & ";"
                cs &= "ALLOW USER VARIABLES=TRUE;"
                ' Korean text needs a Unicode connection whatever the server's default character set.
                cs &= "CHARSET=utf8mb4;"
                myCon = New MySqlConnection(cs)
                myCon.Open()
            Catch ex As Exception
                ErrLog2("DbConLoad: " & ex.Message)
                If showMsg Then Msg("서버연결에 실패하였습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 2, "")
                Return False
            End Try
            Return True
        End Function

        ' Runs a query, on database db when given; a failure is logged and gives an empty table.
        Public Function My_SELECT(con As MySqlConnection, sql As String, Optional db As String = "") As DataTable
            Dim dt As New DataTable
            Try
                UseDatabase(con, db)
                Using cmd As New MySqlCommand(sql, con)
                    cmd.CommandTimeout = 600
                    Using da As New MySqlDataAdapter(cmd)
                        da.Fill(dt)
                    End Using
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & "/ Query => " & sql, True)
            End Try
            Return dt
        End Function

        ' Runs statements (several may be joined by ";"), on database db when given; failures
        ' are logged.
        Public Sub My_EXECUTE(con As MySqlConnection, sql As String, Optional db As String = "")
            byteToBlobField(con, sql, db, Nothing)
        End Sub

        ' Runs sql with ?1, ?2, ... bound to the non-Nothing items of blobs, in order.
        Public Sub byteToBlobField(con As MySqlConnection, sql As String, db As String, blobs As Byte()())
            Try
                UseDatabase(con, db)
                Using cmd As New MySqlCommand(sql, con)
                    cmd.CommandTimeout = 600
                    If blobs IsNot Nothing Then
                        For i As Integer = 0 To blobs.Length - 1
                            If blobs(i) IsNot Nothing Then
                                cmd.Parameters.Add("?" & (i + 1), MySqlDbType.LongBlob).Value = blobs(i)
                            End If
                        Next
                    End If
                    cmd.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & "/ Query => " & sql, True)
            End Try
        End Sub

        Private Sub UseDatabase(con As MySqlConnection, db As String)
            If Trim(db & "") = "" Then Exit Sub
            If UCase(con.Database & "") <> UCase(db) Then con.ChangeDatabase(db)
        End Sub

        ' True when id is not in care.member; otherwise its stored dates come back.
        Public Function IDSeek(id As String, pass As String, ByRef inDate As String, ByRef pwDate As String) As Boolean
            Dim dt As DataTable = My_SELECT(myCon, " SELECT user_indate, user_pwdate FROM member WHERE user_id = '" & SqlStr(id) & "' ", "care")
            If dt.Rows.Count = 0 Then Return True
            inDate = Trim(dt.Rows(0)("user_indate") & "")
            pwDate = Trim(dt.Rows(0)("user_pwdate") & "")
            Return False
        End Function

        ' The server's time as yyyyMMddHHmmss.
        Public Function ServerTimeSeek() As String
            Dim dt As DataTable = My_SELECT(myCon, " SELECT DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') AS t ", "")
            If dt.Rows.Count = 0 Then Return Format(Now, "yyyyMMddHHmmss")
            Return Trim(dt.Rows(0)(0) & "")
        End Function

        ' The stand-in host keeps resident numbers as plain text (enctype "0").
        Public Function Decryptsql(column As String, asName As String) As String
            Return column & " AS " & asName
        End Function

        Public Function DecryptValue(value As String, encType As String) As String
            Return value & ""
        End Function

        ' Escapes a value for use inside '...'.
        Public Function SqlStr(value As String, Optional mode As Integer = 0) As String
            Return (value & "").Replace("\", "\\").Replace("'", "''")
        End Function

        ' Memo text without control characters other than line breaks and tabs; not escaped.
        Public Function GetStr(text As String, Optional mode As Integer = 0) As String
            Dim sb As New Text.StringBuilder
            For Each c As Char In (text & "")
                If Not Char.IsControl(c) OrElse c = vbCr OrElse c = vbLf OrElse c = vbTab Then sb.Append(c)
            Next
            Return sb.ToString().Trim()
        End Function

#End Region

#Region "Messages, log and forms"

        ' A message box; kind 1 = information, 2 = warning (question with Yes/No).
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                            Optional kind As Integer = 1, Optional caption As String = "") As DialogResult
            Dim icon As MessageBoxIcon = MessageBoxIcon.Information
            If kind = 2 Then
                icon = If(buttons = MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxIcon.Question)
            End If
            If caption = "" Then caption = "EvraVo"
            Return MessageBox.Show(text & "", caption, buttons, icon)
        End Function

        ' Appends a timestamped line to ErrLog.txt beside this dll; never throws.
        Public Sub ErrLog2(message As String, Optional flag As Boolean = False)
            Try
                File.AppendAllText(Path.Combine(LibDir(), "ErrLog.txt"),
                                   Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & message & vbCrLf, New Text.UTF8Encoding(False))
            Catch
            End Try
        End Sub

        ' Brings the open form with that Name to the front; True when there is one.
        Public Function FormActing(formName As String, Optional activate As Boolean = True) As Boolean
            For Each f As Form In Application.OpenForms
                If f.Name = formName Then
                    If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                    f.BringToFront()
                    If activate Then f.Activate()
                    Return True
                End If
            Next
            Return False
        End Function

        Public Sub DoEvents(Optional n As Integer = 0)
            Application.DoEvents()
        End Sub

        ' Closes this process's open forms with that title.
        Public Sub FindWindowClose(className As String, title As String)
            Dim hits As New List(Of Form)
            For Each f As Form In Application.OpenForms
                If f.Text = title Then hits.Add(f)
            Next
            For Each f As Form In hits
                f.Close()
            Next
        End Sub

        ' Ends the other processes of that name (not this one).
        Public Sub ProcessClose(name As String)
            Dim self As Integer = Process.GetCurrentProcess().Id
            For Each p As Process In Process.GetProcessesByName(name)
                Try
                    If p.Id <> self Then
                        p.Kill()
                        p.WaitForExit(3000)
                    End If
                Catch
                End Try
            Next
        End Sub

#End Region

#Region "Machine, files and assemblies"

        Public Sub ComNameSeek()
            COMNAME = Environment.MachineName
        End Sub

        ' The first IPv4 address of that host, "" when unknown.
        Public Function ComputerIPSeek(name As String) As String
            Try
                For Each a As IPAddress In Dns.GetHostAddresses(name)
                    If a.AddressFamily = AddressFamily.InterNetwork Then Return a.ToString()
                Next
            Catch
            End Try
            Return ""
        End Function

        ' Writes the gzip-compressed bytes, decompressed, to filePath.
        Public Sub DecompressFile_FromByte(bytes As Byte(), filePath As String)
            Using src As New MemoryStream(bytes)
                Using gz As New GZipStream(src, CompressionMode.Decompress)
                    Using dst As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                        gz.CopyTo(dst)
                    End Using
                End Using
            End Using
        End Sub

        ' A new instance of the class named className from dllFile beside this dll.
        Public Function DllReflection(dllFile As String, className As String) As Object
            Dim asm As Reflection.Assembly = Reflection.Assembly.LoadFrom(Path.Combine(LibDir(), dllFile))
            For Each t As Type In asm.GetTypes()
                If t.Name = className Then Return Activator.CreateInstance(t)
            Next
            Return Nothing
        End Function

        ' The image in bytes, Nothing when empty.
        Public Function ImgLoad(bytes As Byte()) As Image
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(bytes)
                    Using img As Image = Image.FromStream(ms)
                        Return New Bitmap(img)
                    End Using
                End Using
            Catch ex As Exception
                ErrLog2("ImgLoad: " & ex.Message)
                Return Nothing
            End Try
        End Function

#End Region

#Region "Numbers, dates and codes"

        ' Rounds half up (away from zero) to digits decimals.
        Public Function RoundD(value As Double, Optional digits As Integer = 0, Optional flag As Boolean = True, Optional mode As String = "") As Double
            Return CDbl(Math.Round(CDec(value), digits, MidpointRounding.AwayFromZero))
        End Function

        ' The age in full years on baseYmd of someone born on birthday (both yyyyMMdd), as "45세".
        Public Function AgeCalculate(baseYmd As String, birthday As String) As String
            Dim b As String = DigitsOf(baseYmd), d As String = DigitsOf(birthday)
            If b.Length < 8 OrElse d.Length < 8 Then Return ""
            Dim age As Integer = CInt(b.Substring(0, 4)) - CInt(d.Substring(0, 4))
            If b.Substring(4, 4) < d.Substring(4, 4) Then age -= 1
            If age < 0 Then age = 0
            Return age & "세"
        End Function

        ' The birthday (yyyyMMdd) held in a resident number, "" when it can't be read.
        Private Function JuminBirthday(jumin As String) As String
            Dim j As String = DigitsOf(jumin)
            If j.Length < 7 Then Return ""
            Dim century As String
            Select Case j.Substring(6, 1)
                Case "1", "2", "5", "6" : century = "19"
                Case "3", "4", "7", "8" : century = "20"
                Case Else : century = "18"
            End Select
            Return century & j.Substring(0, 6)
        End Function

        ' The age in full years on ymd from a resident number, as text ("" when unreadable).
        Public Function NaiGaesan(ymd As String, jumin As String) As String
            Dim b As String = JuminBirthday(jumin)
            If b = "" Then Return ""
            Return Val(AgeCalculate(ymd, b)).ToString()
        End Function

        ' "M" or "F" (as it_sex holds it) from the 7th digit of a resident number.
        Public Function sexSeek(jumin As String) As String
            Dim j As String = DigitsOf(jumin)
            If j.Length < 7 Then Return ""
            Return If(CInt(j.Substring(6, 1)) Mod 2 = 1, "M", "F")
        End Function

        ' A room code for display: nine characters as 3/4/2 ("123/4567/89"), else as given.
        Public Function Bstrim(bscode As String, Optional mode As Integer = 0) As String
            Dim s As String = Trim(bscode & "")
            If s.Length = 9 Then Return s.Substring(0, 3) & "/" & s.Substring(3, 4) & "/" & s.Substring(7, 2)
            Return s
        End Function

        Private Function DigitsOf(s As String) As String
            Dim sb As New Text.StringBuilder
            For Each c As Char In (s & "")
                If c >= "0"c AndAlso c <= "9"c Then sb.Append(c)
            Next
            Return sb.ToString()
        End Function

#End Region

#Region "Controls"

        ' The lines of the box.
        Public Function Text_Return(box As DevComponents.DotNetBar.Controls.TextBoxX) As String()
            If box Is Nothing Then Return New String() {}
            Return box.Lines
        End Function

        ' Asks for a text and moves to the first row of the column that holds it.
        Public Sub SprSearchShow(spread As FarPoint.Win.Spread.FpSpread, sheet As Integer, column As Integer, caption As Object)
            Dim find As String = AskText(Trim(caption & "") & " 찾기")
            If find = "" Then Exit Sub
            Dim sv As FarPoint.Win.Spread.SheetView = spread.Sheets(sheet)
            For r As Integer = 0 To sv.RowCount - 1
                If (sv.Cells(r, column).Text & "").IndexOf(find, StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                    sv.SetActiveCell(r, column, True)
                    spread.ShowCell(0, 0, r, column, FarPoint.Win.Spread.VerticalPosition.Center, FarPoint.Win.Spread.HorizontalPosition.Nearest)
                    Exit Sub
                End If
            Next
            Msg("'" & find & "'을(를) 찾지 못했습니다.", MessageBoxButtons.OK, 1, "")
        End Sub

        ' A small modal text prompt; "" when cancelled.
        Private Function AskText(title As String) As String
            Using f As New Form, t As New TextBox, ok As New Button, cancel As New Button
                f.Text = title
                f.FormBorderStyle = FormBorderStyle.FixedDialog
                f.StartPosition = FormStartPosition.CenterScreen
                f.MinimizeBox = False
                f.MaximizeBox = False
                f.ClientSize = New Size(300, 75)
                t.SetBounds(10, 10, 280, 23)
                ok.SetBounds(120, 40, 80, 26)
                ok.Text = "찾기"
                ok.DialogResult = DialogResult.OK
                cancel.SetBounds(210, 40, 80, 26)
                cancel.Text = "취소"
                cancel.DialogResult = DialogResult.Cancel
                f.Controls.AddRange(New Control() {t, ok, cancel})
                f.AcceptButton = ok
                f.CancelButton = cancel
                If f.ShowDialog() <> DialogResult.OK Then Return ""
                Return Trim(t.Text)
            End Using
        End Function

#End Region

    End Module

End Namespace
