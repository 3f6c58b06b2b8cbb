Imports MySql.Data.MySqlClient
Imports cspModCommon
Module modCareMain
    Friend LoginLevel As String
    Private Program As String
    ''' <summary>
    ''' Connection to the update server only; FirstLoad opens it through myConnection and
    ''' DBCloseServer releases it, while every other query here runs on myCon.
    ''' </summary>
    Friend svCon As MySqlConnection
    Friend FileVersion As String
    Friend mUsrR As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Filled by RightCheckSub and read by UserLevelChk; its fields start as Nothing, which VB
    ''' treats as equal to "", so the first RightCheckSub call fills them.
    ''' </summary>
    Friend Rights As RightCheck
    ''' <summary>
    ''' SaveConversion seeds one conversion row per name here, and the list matches the tables
    ''' TableNumCreate builds after "conversion".
    ''' </summary>
    Friend TableList() As String = {"member", "memberlog", "loginlog", "br", "snbatch", "snbatchlog", "snbatchmoney",
                                    "snbaseinfo", "snbaseinfolog", "tongjangcare", "tongjangcarelog", "vender", "venderlog",
                                    "caresunap", "caresunaplog", "snbatchlist", "sbmoney", "bohojalist"}
    ''' <summary>
    ''' Start-up runs in a fixed order: open the local connection, make sure the care database and
    ''' its tables exist, seed conversion rows, warn if a conversion is flagged, and only then check
    ''' for updates and log in.
    ''' </summary>
    Public Sub Main()
        Dim bProcessFlag As Boolean = False
        ' Element 0 is the executable path, so S(1) is the first real argument; with no argument
        ' ProName keeps the default that ProgramRun expects.
        Dim S() As String = System.Environment.GetCommandLineArgs
        Dim ProName As String = "케어수납"
        Dim Code As String = Nothing
        If S.Length > 1 Then ProName = S(1)
        ' Every later step uses myCon, so nothing else runs if DbConLoad fails.
        If Not DbConLoad(True) Then Exit Sub
        DBCreate()
        TableNumCreate()
        SaveConversion()
        ' The prompt appears only when a baselist row with bl_gubun '15' exists and its bl_code is
        ' "R"; answering No ends the program.
        If BaseCheck(Code) AndAlso Code = "R" Then
            If Msg("현재 프로그램 변환 작업 중입니다. 실행하시겠습니까? ", MessageBoxButtons.YesNo, , "") = DialogResult.No Then Exit Sub
        End If
        ' Any exception from the update check or login shows the reload message and ends Main
        ' without opening a form.
        Try
            bProcessFlag = FirstLoad(ProName)
        Catch
            Msg("프로그램 로드에 실패했습니다." & vbCrLf & "프로그램을 재 실행해 주세요.")
            Exit Sub
        End Try
        If bProcessFlag Then
            ProgramRun(ProName)
        End If
    End Sub
    ''' <summary>
    ''' Records this machine's name and IP, then checks for an update; an applied update returns
    ''' False so Main stops and the user restarts, otherwise the login result decides whether the
    ''' program runs.
    ''' </summary>
    Private Function FirstLoad(ProName As String) As Boolean
        COMNAME = My.Computer.Name
        COMIP = ComputerIPSeek(COMNAME)
        ' myConnection shows its own message on failure, so this only returns False.
        If myConnection(svCon, My.Settings.UpdateServer, My.Settings.UpdatePort, My.Settings.UpdateUser, My.Settings.UpdatePassword) = False Then Return False
        If UpdateFileCheck() Then
            Msg("프로그램이 업데이트 되었습니다." & vbCrLf & "업데이트 적용을 위해 프로그램을 재시작 해주세요")
            DBCloseServer()
            Return False
        End If
        ' The update server connection is released on both paths before login, so login does not
        ' hold svCon open.
        DBCloseServer()
        Return LogInCare(ProName, mUsrR, 2, "", "")
    End Function
    ''' <summary>
    ''' Only the "케어수납" name opens the main form; any other name ends Main with no window, and
    ''' rights are loaded before the form exists.
    ''' </summary>
    Private Sub ProgramRun(ProName As String)
        If ProName = "케어수납" Then
            RightCheckSub()
            Application.Run(New frmCareMain)
        End If
    End Sub
    Private Sub DBCreate()
        Dim tSql As String
        ' IF NOT EXISTS lets this run on every start without failing once the database is there.
        tSql = " CREATE DATABASE IF NOT EXISTS care "
        My_EXECUTE(myCon, tSql, "")
    End Sub
    ''' <summary>
    ''' The new connection is handed back through ByRef Con; any exception while building or opening
    ''' it shows a message and returns False.
    ''' </summary>
    Private Function myConnection(ByRef Con As MySqlConnection, Server As String, Port As String, UID As String, Pwd As String) As Boolean
        Dim ConStr As String
        Try
            ConStr = "SERVER=" & Server & ";"
            ConStr = ConStr & "PORT=" & Port & ";"
            ConStr = ConStr & "UID=" & UID & ";"
            ConStr = ConStr & "PWD=" & Pwd & ";"
            ' Lets SQL sent on this connection use @ user variables.
            ConStr = ConStr & "ALLOW USER VARIABLES=TRUE;"
            Con = New MySqlConnection
            Con.ConnectionString = ConStr
            Con.Open()
        Catch ex As Exception
            MsgBox("서버연결에 실패하였습니다.")
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns True only when a newer EvraVo.exe from the server was written over the local one.
    ''' </summary>
    Private Function UpdateFileCheck() As Boolean
        Dim DatePart As Date
        Dim Ufilename As String = Application.StartupPath & "\EvraVo.exe"
        Dim NowVer As String
        Dim ServerVer As String
        Dim tSql As String
        Dim MyTable As DataTable
        Dim ServerFilebyte() As Byte = Nothing
        If IO.File.Exists(Ufilename) Then
            NowVer = Diagnostics.FileVersionInfo.GetVersionInfo(Ufilename).FileVersion
        Else
            NowVer = ""
        End If
        Dim RetryCK As Boolean = False
Retry:
        If NowVer >= "1.0.0.0" Then
            tSql = " SELECT ef_file, ef_lastwritetime, ef_fileversion FROM eclickfiles "
            tSql += " WHERE ef_filename = 'EvraVo.exe' "
            tSql += " AND ef_path = '' "
            MyTable = My_SELECT(svCon, tSql, "cpm")
            ' The first row whose version VersionNewer reports as newer is taken, in the order the
            ' server returns rows; the & "" turns DBNull into "".
            For Each row As DataRow In MyTable.Rows
                ServerVer = Trim(row.Item("ef_fileversion") & "")
                If VersionNewer(ServerVer, NowVer) Then
                    ServerFilebyte = CType(row.Item("ef_file"), Byte())
                    DatePart = CDate(row.Item("ef_lastwritetime"))
                    Exit For
                End If
            Next
            MyTable.Dispose()
            MyTable = Nothing
        End If
        If ServerFilebyte Is Nothing Then
            Return False
        End If
        ' Closes the running program and its update window so the file is not locked while it is
        ' replaced.
        ProcessClose("EvraVo")
        FindWindowClose(vbNullString, "케어 수납 프로그램 업데이트")
        Try
            Dim deletedir As New IO.DirectoryInfo(Application.StartupPath & "\DeletedFiles")
            If Not deletedir.Exists Then deletedir.Create()
            ' The millisecond timestamp suffix gives each moved-aside copy a distinct name.
            Dim DelFileName As String = deletedir.FullName & "\EvraVo.exe" & Format(Date.Now, "yyyyMMddHHmmssfff")
            ' The old file is moved rather than deleted so its name is free for the new one; the
            ' moved copy is deleted only after the new file is written.
            If IO.File.Exists(Ufilename) Then IO.File.Move(Ufilename, DelFileName)
            If NowVer >= "1.0.0.0" Then
                ' The server stores the file compressed; it is unpacked to the original name and
                ' stamped with the server's last write time.
                DecompressFile_FromByte(ServerFilebyte, Ufilename)
                IO.File.SetLastWriteTime(Ufilename, DatePart)
            Else
                IO.File.WriteAllBytes(Ufilename, ServerFilebyte)
            End If
            IO.File.Delete(DelFileName)
        Catch ex As Exception
            ' Allows exactly one retry from the Retry label, which reruns the server query; a
            ' second failure returns False.
            If RetryCK = False Then
                RetryCK = True
                GoTo Retry
            End If
            Return False
        End Try
        Return True
    End Function
    Private Function VersionNewer(ServerVer As String, NowVer As String) As Boolean
        Dim sv As Version = Nothing
        Dim nv As Version = Nothing
        If Version.TryParse(ServerVer, sv) AndAlso Version.TryParse(NowVer, nv) Then Return sv > nv
        Return String.CompareOrdinal(ServerVer, NowVer) > 0
    End Function
    ''' <summary>
    ''' Works whether svCon was opened or not, and always leaves it Nothing.
    ''' </summary>
    Private Sub DBCloseServer()
        If svCon IsNot Nothing Then
            If svCon.State = ConnectionState.Open Then svCon.Close()
            svCon.Dispose()
        End If
        svCon = Nothing
    End Sub
    Friend Sub DBClose()
        If myCon IsNot Nothing Then
            If myCon.State = ConnectionState.Open Then myCon.Close()
            myCon.Dispose()
        End If
        myCon = Nothing
    End Sub
    ''' <summary>
    ''' Returns the trimmed user_name for the escaped ID, or "" when no member row matches or the
    ''' value is DBNull.
    ''' </summary>
    Friend Function userNameSeekCare(tUser As String) As String
        Dim tSql As String
        Dim MyTable As DataTable
        tSql = " SELECT user_name FROM member "
        tSql = tSql & " WHERE user_id = '" & MySqlHelper.EscapeString(tUser & "") & "' "
        MyTable = My_SELECT(myCon, tSql, "care")
        If MyTable.Rows.Count = 0 Then
            userNameSeekCare = ""
        Else
            userNameSeekCare = Trim(MyTable.Rows(0).Item("user_name") & "")
        End If
        MyTable = Nothing
        Return userNameSeekCare
    End Function
    ''' <summary>
    ''' Returns False with Table "" if no conversion row has cv_dc '1'; True if some row is '1' and
    ''' none is '0'; otherwise False with Table set to the pending '0' row with the lowest cv_auto.
    ''' </summary>
    Friend Function Dbchk(ByRef Table As String) As Boolean
        Dim tSql As String
        Dim MyTable As DataTable
        tSql = " SELECT * FROM conversion WHERE cv_dc = '1' "
        MyTable = My_SELECT(myCon, tSql, "care")
        If MyTable.Rows.Count = 0 Then
            Table = ""
            Return False
        End If
        MyTable = Nothing
        tSql = "SELECT * FROM conversion WHERE cv_dc = '0' ORDER BY cv_auto ASC LIMIT 1 "
        MyTable = My_SELECT(myCon, tSql, "care")
        If MyTable.Rows.Count = 0 Then Return True
        Table = Trim(CStr(MyTable.Rows(0).Item("cv_table")))
        Return False
    End Function
    ''' <summary>
    ''' Reads the logged-in user's member row; values are trimmed and upper-cased, so "t" in the
    ''' database becomes "T", and a field already set is not overwritten by later calls.
    ''' </summary>
    Friend Sub RightCheckSub()
        Dim tSql As String
        Dim MyTable As DataTable
        tSql = " SELECT user_etc1, user_etc2, user_etc3 FROM member "
        tSql += " WHERE user_id = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "' "
        MyTable = My_SELECT(myCon, tSql, "care")
        With Rights
            If .Etc1 = "" Then .Etc1 = UCase(Trim(CStr(MyTable.Rows(0).Item("user_etc1"))))
            If .Etc2 = "" Then .Etc2 = UCase(Trim(CStr(MyTable.Rows(0).Item("user_etc2"))))
            If .Etc3 = "" Then .Etc3 = UCase(Trim(CStr(MyTable.Rows(0).Item("user_etc3"))))
        End With
    End Sub
    ''' <summary>
    ''' Shows a red-glow toast centred on Ctrl for Sec milliseconds (2000 by default), with the text
    ''' padded by line breaks and ending in a period.
    ''' </summary>
    Friend Sub Popup(Text As String, Ctrl As System.Windows.Forms.Control, Optional Sec As Integer = 2000)
        DevComponents.DotNetBar.ToastNotification.Show(Ctrl, vbCrLf + "   " + Text + ".   " + vbCrLf,
                                                       Nothing, Sec,
                                                       DevComponents.DotNetBar.eToastGlowColor.Red,
                                                       DevComponents.DotNetBar.eToastPosition.MiddleCenter)
    End Sub
    ''' <summary>
    ''' Looks in the WSREC.DBDir database and hands back the first matching row's bl_code through
    ''' Code.
    ''' </summary>
    Private Function BaseCheck(ByRef Code As String) As Boolean
        Dim tSql As String
        Dim MyTable As DataTable
        tSql = " SELECT * FROM baselist "
        tSql = tSql & " WHERE bl_gubun = '15' "
        MyTable = My_SELECT(myCon, tSql, WSREC.DBDir)
        If MyTable.Rows.Count = 0 Then Return False
        Code = Trim(MyTable.Rows(0).Item("bl_code") & "")
        Return True
    End Function
    ''' <summary>
    ''' Shows the login dialog; the result is True exactly when the returned ID is non-empty after
    ''' trimming and LogoutChk is False.
    ''' </summary>
    Friend Function LogInCareChk(Program As String, ByRef usrR As cspVarSetup.clsVarSetup.userRecord, Optional ByRef tEMRSIGN As Short = 0, Optional ByRef tsignFile As String = "", Optional ByRef tEMRSignAuto As String = "") As Boolean
        Dim clog As New ClsCareLogin
        Dim retB As Boolean

        usrR = clog.LogShow(WSREC, Program, myCon, BasePath, tEMRSIGN, tsignFile, tEMRSignAuto)

        If (Trim(usrR.ID) = "ADMINSTRATOR" Or (Trim(usrR.ID) <> "")) And LogoutChk = False Then
            retB = True
        Else
            Return False
        End If
        Return retB
    End Function
    ''' <summary>
    ''' "conversion" is created first; the remaining names follow TableList in the same order.
    ''' </summary>
    Private Sub TableNumCreate()
        modCareTranse.TableCreate("conversion")
        modCareTranse.TableCreate("member")
        modCareTranse.TableCreate("memberlog")
        modCareTranse.TableCreate("loginlog")
        modCareTranse.TableCreate("br")
        modCareTranse.TableCreate("snbatch")
        modCareTranse.TableCreate("snbatchlog")
        modCareTranse.TableCreate("snbatchmoney")
        modCareTranse.TableCreate("snbaseinfo")
        modCareTranse.TableCreate("snbaseinfolog")
        modCareTranse.TableCreate("tongjangcare")
        modCareTranse.TableCreate("tongjangcarelog")
        modCareTranse.TableCreate("vender")
        modCareTranse.TableCreate("venderlog")
        modCareTranse.TableCreate("caresunap")
        modCareTranse.TableCreate("caresunaplog")
        modCareTranse.TableCreate("snbatchlist")
        modCareTranse.TableCreate("sbmoney")
        modCareTranse.TableCreate("bohojalist")
    End Sub
    ''' <summary>
    ''' "save" requires Etc1 to be "T" and "delete" requires Etc2 to be "T"; any other Doing value
    ''' is allowed.
    ''' </summary>
    Friend Function UserLevelChk(Doing As String) As Boolean
        With Rights
            Select Case Doing
                Case "save"
                    If .Etc1 = "T" Then
                    Else
                        Return False
                    End If
                Case "delete"
                    If .Etc2 <> "T" Then
                        Return False
                    End If
            End Select
            Return True
        End With
    End Function
    Friend Sub LevelMsg()
        Msg("사용할 수 있는 권한이 없습니다. 관리자에게 문의하세요.")
    End Sub
    ''' <summary>
    ''' Seeds rows only when the conversion table is empty, so it runs once per database; each
    ''' TableList name gets cv_dc '0', the pending state that Dbchk reports.
    ''' </summary>
    Private Sub SaveConversion()
        Dim mycomname As String = ComputerIPSeek(My.Computer.Name)
        Dim tSql As String
        Dim InsStr As New List(Of String)
        tSql = " SELECT * FROM conversion "
        If My_SELECT(myCon, tSql, "care").Rows.Count > 0 Then Exit Sub
        tSql = " REPLACE INTO conversion (cv_auto, cv_ip, cv_table, cv_dc, cv_crdt) VALUES "
        For K As Integer = 0 To TableList.Length - 1
            ' cv_crdt is stored as a 14-digit year-to-second string built by MySQL's DATE_FORMAT.
            InsStr.Add("( 0, '" & mycomname & "', '" & TableList(K) & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s') )")
        Next
        tSql += String.Join(",", InsStr)
        My_EXECUTE(myCon, tSql, "care")
    End Sub
    ''' <summary>
    ''' Returns one row per column (name and type) followed by rows for indexes; with DBEtc "3" a
    ''' missing table yields the empty three-column table.
    ''' </summary>
    Friend Function TableSchema_SetDataTable(myCon As MySqlConnection, DbName As String, tbName As String) As DataTable
        Dim ds As New DataTable
        Dim tSql As String
        Dim MyTable As DataTable
        Select Case WSREC.DBEtc
            Case "3"
                ds.Columns.Add("필드명", GetType(String))
                ds.Columns.Add("타입", GetType(String))
                ds.Columns.Add("인덱스명", GetType(String))
                tSql = " SHOW TABLES FROM " & DbName & " LIKE '" & tbName & "' "
                MyTable = DB_SELECT(myCon, tSql, DbName)
                If MyTable.Rows.Count = 0 Then
                    Return ds
                End If
                tSql = " SHOW COLUMNS FROM " & tbName
                MyTable = DB_SELECT(myCon, tSql, DbName)
                If MyTable.Rows.Count > 0 Then
                    For Each row As DataRow In MyTable.Rows
                        Dim tRow As DataRow = ds.NewRow()
                        tRow("필드명") = row("Field")
                        tRow("타입") = row("Type")
                        tRow("인덱스명") = ""
                        ds.Rows.Add(tRow)
                    Next
                End If
                tSql = " SHOW INDEX FROM " & tbName
                MyTable = DB_SELECT(myCon, tSql, DbName)
                If MyTable.Rows.Count > 0 Then
                    For Each row As DataRow In MyTable.Rows
                        Dim tRow As DataRow = ds.NewRow()
                        tRow("필드명") = ""
                        tRow("타입") = ""
                        ' SHOW INDEX returns a row per indexed column, so a multi-column index
                        ' name appears once for each of its columns.
                        tRow("인덱스명") = row("Key_Name")
                        ds.Rows.Add(tRow)
                    Next
                End If
            Case Else
                tSql = " SELECT * FROM ( "
                tSql += " SELECT COLUMN_NAME 필드명, COLUMN_TYPE 타입, '' AS 인덱스명 "
                tSql += " FROM INFORMATION_SCHEMA.COLUMNS "
                tSql += " WHERE TABLE_SCHEMA = '" & DbName & "' AND TABLE_NAME = '" & tbName & "' "
                tSql += " UNION ALL "
                ' Unlike the "3" branch, index rows here also carry the indexed column name in
                ' 필드명.
                tSql += " SELECT COLUMN_NAME, '', IFNULL(INDEX_NAME, '') "
                tSql += " FROM INFORMATION_SCHEMA.STATISTICS "
                tSql += " WHERE TABLE_SCHEMA = '" & DbName & "' AND TABLE_NAME = '" & tbName & "') SchemaInfo "
                ds = DB_SELECT(myCon, tSql, DbName)
        End Select
        Return ds
    End Function
    ''' <summary>
    ''' Switches the connection's current database when it differs, ignoring case, and falls back to
    ''' WSREC.DBDir when no name is given; a failed query is logged and whatever was filled, often
    ''' nothing, is returned instead of throwing.
    ''' </summary>
    Public Function DB_SELECT(tCon As MySqlConnection, SQuery As String, Optional DBNm As String = "") As DataTable
        Dim DTable As DataTable
        Dim MyAdapter As New MySqlDataAdapter
        Dim MyCmd As New MySqlCommand
        DTable = New DataTable
        If Trim(DBNm) = "" Then DBNm = WSREC.DBDir
        MyCmd.CommandTimeout = 600 '10분
        MyCmd.Connection = tCon '커넥션을 연결한다.
        If UCase(tCon.Database) <> UCase(DBNm) Then tCon.ChangeDatabase(DBNm)
        MyCmd.CommandText = SQuery ' 쿼리를 커맨드에 지정한다.
        MyAdapter.SelectCommand = MyCmd ' 커맨드를 어댑터 설정
        Try
            MyAdapter.Fill(DTable)
        Catch ex As Exception
            ErrLog2(ex.Message & "/ Query => " & SQuery, True)
        End Try
        Return DTable
    End Function
    Friend Structure RightCheck
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Level As String
    End Structure
End Module
