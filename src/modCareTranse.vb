' Creates the tables of the care database on demand, with one private routine per table that
' TableCreate picks by name. Most routines send a single CREATE TABLE IF NOT EXISTS, so calling
' them again for a table that already exists changes nothing. The tongjangcare, vender and
' caresunap routines and their log twins first inspect an existing table's columns and ALTER it
' toward the layout their CREATE statement would build. The bohojalist routine acts only when that
' table is absent: it creates it, then fills it with guardian names and phone numbers, first from
' snbaseinfo when a setup flag allows and then from the it table for charts still missing. Each
' log table repeats the columns of its main table after its own key and audit columns.
Imports cspModCommon
Imports MySql.Data.MySqlClient

''' <summary>
''' All routines run their SQL through myCon and name "care" as the database, except the it query in
''' BohojaListCreate, which names WSREC.DBDir instead.
''' </summary>
Module modCareTranse
    ''' <summary>
    ''' This is an instance with the same name as its class, not a shared call. The tongjangcare,
    ''' vender and caresunap creators and their log creators are the only code here that uses it,
    ''' both for the schema checks and for the ALTER statements. BohojaListCreate uses modCareMain
    ''' for its existence check instead.
    ''' </summary>
    Private clsCareConnection As New clsCareConnection

    ''' <summary>
    ''' Single entry point for table creation: the caller passes the lower-case table name and the
    ''' matching routine runs. A name that is not listed falls through the Select with no Case Else,
    ''' so nothing is created and no error is raised.
    ''' </summary>
    Friend Sub TableCreate(ByVal Name As String)
        ' The order of the cases has no effect, because only the matching routine runs. Callers
        ' that need bohojalist filled from snbaseinfo must ask for "snbaseinfo" first, since the
        ' fill reads that table.
        Select Case Name
            Case "bohojalist" : BohojaListCreate()
            Case "conversion" : ConversionCreate()
            Case "member" : MemberCreate()
            Case "memberlog" : MemberLogCreate()
            Case "loginlog" : LoginLogCreate()
            Case "br" : BRCreate()
            Case "snbatch" : SnbatchCreate()
            Case "snbatchlog" : SnbatchLogCreate()
            Case "snbatchmoney" : SnbatchMoneyCreate()
            Case "snbaseinfo" : SnbaseInfoCreate()
            Case "snbaseinfolog" : SnbaseInfoLogCreate()
            Case "tongjangcare" : TongJangCareCreate()
            Case "tongjangcarelog" : TongJangCareLogCreate()
            Case "vender" : VenderCreate()
            Case "venderlog" : VenderLogCreate()
            Case "caresunap" : CareSunapCreate()
            Case "caresunaplog" : CareSuNapLogCreate()
            Case "snbatchlist" : SnbatchListCreate()
            Case "sbmoney" : SbMoneyCreate()
        End Select
    End Sub

    ''' <summary>
    ''' Builds the guardian list, at most two rows per chart, and fills it only on the call that
    ''' finds the table missing. Three local lambdas share the loop variables: PerEmptySet resets
    ''' them, InitBohojaListValue turns the first row of each chart into VALUES tuples, and
    ''' InsertTableBohojalist sends all the tuples in one REPLACE.
    ''' </summary>
    Private Sub BohojaListCreate()
        ' An empty schema result counts as "table absent". If bohojalist already exists, the whole
        ' routine, including both fills, is skipped, so existing guardian rows are never refreshed
        ' here.
        If modCareMain.TableSchema_SetDataTable(myCon, "care", "bohojalist").Rows.Count = 0 Then
            ' bo_chart is indexed but not unique, so several rows per chart are allowed. bo_seq
            ' numbers the guardians inside one chart starting at 1.
            Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `bohojalist` ("
            strSQL += " bo_auto INT NOT NULL AUTO_INCREMENT, "
            strSQL += " bo_chart VARCHAR(8) Not NULL, "
            strSQL += " bo_seq Int Not NULL, "
            strSQL += " bo_name VARCHAR(50) Not NULL, "
            strSQL += " bo_tel VARCHAR(20) Not NULL, "
            strSQL += " bo_kwange VARCHAR(20) Not NULL, "
            ' bo_sms is left out of the INSERT column list below, so every filled row gets '0'.
            strSQL += " bo_sms VARCHAR(1) NOT NULL DEFAULT '0', "
            strSQL += " bo_etc1 VARCHAR(50) NOT NULL, "
            strSQL += " bo_etc2 VARCHAR(50) NOT NULL, "
            strSQL += " bo_etc3 VARCHAR(50) NOT NULL, "
            strSQL += " bo_etc4 VARCHAR(50) NOT NULL, "
            strSQL += " bo_etc5 VARCHAR(50) NOT NULL, "
            ' The auto-increment column is the only unique key, and the REPLACE below never
            ' supplies it. No tuple can therefore collide with an existing row, so REPLACE inserts
            ' every tuple as a new row.
            strSQL += " PRIMARY KEY (bo_auto), "
            strSQL += " Index boindex01(bo_chart)) "
            ' TRANSACTIONAL=0 makes this Aria table non-transactional, so a large REPLACE is not
            ' rolled back as a whole if it stops partway.
            strSQL += " ENGINE=Aria, Row_Format=Page, Transactional=0; "
            My_EXECUTE(myCon, strSQL, "care")

            ' These hold the current source row. strValChart remembers the last chart seen, so
            ' that rows after the first one for the same chart can be ignored.
            Dim strChart As String = ""
            Dim strName As String = ""
            Dim strTel As String = ""
            Dim strName2 As String = ""
            Dim strTel2 As String = ""
            Dim strValChart As String = ""

            ' This collects the "(chart, seq, name, tel, '')" tuple strings. InsertTableBohojalist
            ' joins them with commas into one VALUES list.
            Dim strBohojaParm As New List(Of String)
            ' Resets the shared state before each source pass. Clearing strValChart ensures the
            ' first row of the new pass is always treated as a new chart, even if it repeats the
            ' previous pass's last chart.
            Dim PerEmptySet As Func(Of String) = Function() As String
                                                     strChart = ""
                                                     strName = ""
                                                     strTel = ""
                                                     strName2 = ""
                                                     strTel2 = ""
                                                     strValChart = ""
                                                     strBohojaParm.Clear()
                                                     Return ""
                                                 End Function

            ' Adds tuples only for the first row of each chart. Because both queries sort by chart
            ' and then by date descending, the kept row is the chart's newest. Example: rows
            ' A(newer), A(older), B give tuples for the newer A and for B, and the older A row is
            ' skipped because strValChart already equals "A".
            Dim InitBohojaListValue As Func(Of String) = Function() As String
                                                             If strValChart <> strChart Then
                                                                 ' The sequence restarts for each chart. If only the
                                                                 ' second guardian name is filled in, that guardian
                                                                 ' gets seq 1, not 2.
                                                                 Dim intSeq As Integer = 0
                                                                 ' A guardian is kept only when its name is non-empty
                                                                 ' after trimming, so a phone number without a name
                                                                 ' is dropped.
                                                                 If strName <> "" Then
                                                                     intSeq += 1
                                                                     ' Text values are escaped with
                                                                     ' MySqlHelper.EscapeString before being placed
                                                                     ' between quotes. intSeq is a number and goes in as
                                                                     ' is. The trailing '' fills bo_kwange.
                                                                     strBohojaParm.Add($"('{MySqlHelper.EscapeString(strChart)}', {intSeq}, '{MySqlHelper.EscapeString(strName)}', '{MySqlHelper.EscapeString(strTel)}', '')")
                                                                 End If
                                                                 If strName2 <> "" Then
                                                                     intSeq += 1
                                                                     strBohojaParm.Add($"('{MySqlHelper.EscapeString(strChart)}', {intSeq}, '{MySqlHelper.EscapeString(strName2)}', '{MySqlHelper.EscapeString(strTel2)}', '')")
                                                                 End If
                                                             End If
                                                             ' This is updated on every row, not only on new
                                                             ' charts, so later rows of the same chart keep
                                                             ' matching it and are skipped.
                                                             strValChart = strChart
                                                             Return ""
                                                         End Function

            ' Reuses the outer strSQL variable. All tuples from one pass go into a single
            ' statement, so its length grows with the number of charts in that pass.
            Dim InsertTableBohojalist As Func(Of String) = Function() As String
                                                               ' bo_etc1 through bo_etc5 are declared NOT NULL with
                                                               ' no default and are not in this column list, so the
                                                               ' server has to supply their values.
                                                               strSQL = " REPLACE INTO bohojalist "
                                                               strSQL += " ( bo_chart, bo_seq, bo_name, bo_tel, bo_kwange) "
                                                               strSQL += " VALUES "
                                                               ' Join with an empty list would leave VALUES with
                                                               ' nothing after it. Both callers call this only
                                                               ' after a non-empty query result whose rows passed
                                                               ' the name filter.
                                                               strSQL += Join(strBohojaParm.ToArray, ",")
                                                               My_EXECUTE(myCon, strSQL, "care")
                                                               Return ""
                                                           End Function

            ' Only the first character of setup option 199 is checked. Any value other than a
            ' leading "Y" skips snbaseinfo, and the list is then filled from the it table alone.
            If Left(WSREC.Setup199, 1) = "Y" Then
                ' Any failure while reading or inserting from snbaseinfo removes the guardian
                ' table again and ends the fill, so the next start creates and fills it anew.
                Try
                    ' Reads both guardian slots of every snbaseinfo row that has at least one
                    ' guardian name.
                    strSQL = " SELECT sinfo_chart, sinfo_guardianname, sinfo_guardiantel, sinfo_guardianname2, sinfo_guardiantel2 "
                    strSQL += " FROM snbaseinfo "
                    strSQL += " WHERE sinfo_guardianname <> '' or sinfo_guardianname2 <> '' "
                    ' The ordering is what makes InitBohojaListValue keep each chart's newest row.
                    ' Dates are compared as text here, which matches date order only for
                    ' fixed-width digit strings.
                    strSQL += " ORDER BY sinfo_chart, sinfo_ymd DESC "
                    ' This query runs against "care", where snbaseinfo is created by
                    ' SnbaseInfoCreate. If that table does not exist yet, the query fails and the
                    ' Catch below removes bohojalist.
                    Dim dt As DataTable = My_SELECT(myCon, strSQL, "care")
                    If dt.Rows.Count > 0 Then
                        PerEmptySet()
                        For Each item As DataRow In dt.Rows
                            ' The & "" turns a DBNull field into an empty string before Trim, so a
                            ' NULL guardian column acts like an empty one.
                            strChart = Trim(item("sinfo_chart") & "")
                            strName = Trim(item("sinfo_guardianname") & "")
                            strTel = Trim(item("sinfo_guardiantel") & "")
                            strName2 = Trim(item("sinfo_guardianname2") & "")
                            strTel2 = Trim(item("sinfo_guardiantel2") & "")
                            InitBohojaListValue()
                        Next
                        ' A single REPLACE for the whole snbaseinfo pass. It runs only if rows
                        ' came back, because the surrounding check skips an empty result.
                        InsertTableBohojalist()
                    End If
                    dt.Dispose()
                Catch ex As Exception
                    ' Dropping the table means the Rows.Count check at the top finds it absent
                    ' next time, so creation and both fills are tried again. The it step below is
                    ' not reached after this Exit Sub.
                    My_EXECUTE(myCon, " DROP TABLE IF EXISTS `bohojalist` ", "care")
                    Exit Sub
                End Try
            End If

            ' This second pass adds guardians from the it table for charts that the snbaseinfo
            ' pass did not cover.
            strSQL = " SELECT it_chart, it_guardianname, it_guardiantel, it_guardianname2, it_guardiantel2 FROM it "
            strSQL += " WHERE (it_guardianname <> '' OR it_guardianname2 <> '') "
            ' This subquery excludes every chart that already has rows, so snbaseinfo guardians
            ' always take precedence over it guardians. The table is written as care.bohojalist
            ' because this statement is sent with WSREC.DBDir rather than "care".
            strSQL += " AND it_chart NOT IN (SELECT bo_chart FROM care.bohojalist GROUP BY bo_chart) "
            ' Sorting by chart and then admission date descending means InitBohojaListValue keeps
            ' the most recent admission's guardians for each chart.
            strSQL += " ORDER BY it_chart, it_ibymd DESC "
            ' This step has no Try. An error here goes to TableCreate's caller, and bohojalist
            ' stays created with whatever the snbaseinfo pass inserted.
            Dim dtItList As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
            If dtItList.Rows.Count > 0 Then
                ' Clears the state left over from the snbaseinfo pass, including its tuple list,
                ' so the REPLACE below does not send those rows a second time.
                PerEmptySet()
                For Each item As DataRow In dtItList.Rows
                    strChart = Trim(item("it_chart") & "")
                    strName = Trim(item("it_guardianname") & "")
                    strTel = Trim(item("it_guardiantel") & "")
                    strName2 = Trim(item("it_guardianname2") & "")
                    strTel2 = Trim(item("it_guardiantel2") & "")
                    InitBohojaListValue()
                Next
                ' The rows written here do not depend on the Setup199 flag. When the flag skipped
                ' snbaseinfo, every guardian comes from this pass.
                InsertTableBohojalist()
            End If
            dtItList.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Plain CREATE IF NOT EXISTS with no column check, so changing these columns later has no
    ''' effect on databases where the table already exists.
    ''' </summary>
    Private Sub ConversionCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `conversion` ( "
        strSQL += " `cv_auto` BIGINT(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `cv_ip` VARCHAR(50) NOT NULL, "
        strSQL += " `cv_table` VARCHAR(100) NOT NULL, "
        strSQL += " `cv_dc` CHAR(1) NOT NULL, "
        ' When an insert leaves this column out, the server fills it from CURRENT_TIMESTAMP.
        strSQL += " `cv_crdt` VARCHAR(20) NOT NULL DEFAULT CURRENT_TIMESTAMP, "
        strSQL += " PRIMARY KEY (`cv_auto`) "
        strSQL += " ) COMMENT='변환 기록 확인' ENGINE = Aria "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' Creates the user table once. Unlike the vender and caresunap routines, nothing here upgrades
    ''' an existing table, so new columns need an ALTER step of their own.
    ''' </summary>
    Private Sub MemberCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `member` ( "
        ' user_id is the primary key and defaults to a single space, so only one row can be
        ' inserted without an id.
        strSQL += " `user_id` VARCHAR(10) NOT NULL DEFAULT ' ', "
        strSQL += " `user_pass` VARCHAR(100) NOT NULL DEFAULT ' ', "
        strSQL += " `user_jinchal` CHAR(2) NOT NULL, "
        strSQL += " `user_bu` VARCHAR(20) NOT NULL, "
        strSQL += " `user_name` VARCHAR(20) NOT NULL, "
        ' user_jungji defaults to '99991231', which sorts after any real eight-digit value when
        ' compared as text.
        strSQL += " `user_jungji` VARCHAR(8) NOT NULL DEFAULT '99991231', "
        strSQL += " `user_part` VARCHAR(30) NOT NULL, "
        strSQL += " `user_sign` MEDIUMBLOB NOT NULL, "
        strSQL += " `user_signpath` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc1` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc2` VARCHAR(255) NOT NULL, "
        strSQL += " `user_indate` VARCHAR(20) NOT NULL, "
        strSQL += " `user_pwdate` VARCHAR(20) NOT NULL, "
        strSQL += " `user_etc3` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc4` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc5` VARCHAR(255) NOT NULL, "
        strSQL += " `user_certid` VARCHAR(50) NOT NULL, "
        strSQL += " `user_certpass` VARCHAR(50) NOT NULL, "
        strSQL += " `user_certdn` TEXT NOT NULL, "
        strSQL += " `user_certssn` VARCHAR(50) NOT NULL, "
        strSQL += " `user_certstatus` VARCHAR(10) NOT NULL, "
        strSQL += " `user_certsymd` VARCHAR(10) NOT NULL, "
        strSQL += " `user_certeymd` VARCHAR(10) NOT NULL, "
        strSQL += " `user_certnumber` VARCHAR(100) NOT NULL, "
        strSQL += " `user_certdate` VARCHAR(10) NOT NULL, "
        ' user_lock defaults to '0'. user_lockdate has no default, so an insert must supply it.
        strSQL += " `user_lock` CHAR(1) NOT NULL DEFAULT '0', "
        strSQL += " `user_lockdate` VARCHAR(20) NOT NULL, "
        strSQL += " `user_prevpass` VARCHAR(100) NOT NULL DEFAULT '', "
        strSQL += " `user_ymd` VARCHAR(8) NOT NULL DEFAULT '', "
        strSQL += " `user_inmanager` VARCHAR(20) NOT NULL DEFAULT '', "
        strSQL += " `user_upmanager` VARCHAR(20) NOT NULL DEFAULT '', "
        strSQL += " `user_etc6` VARCHAR(255) NOT NULL DEFAULT '', "
        strSQL += " `user_etc7` VARCHAR(255) NOT NULL DEFAULT '', "
        strSQL += " `user_etc8` VARCHAR(255) NOT NULL DEFAULT '', "
        strSQL += " `user_etc9` VARCHAR(255) NOT NULL DEFAULT '', "
        strSQL += " `user_etc10` VARCHAR(255) NOT NULL DEFAULT '', "
        strSQL += " `user_dc` CHAR(1) NOT NULL DEFAULT '0', "
        strSQL += " PRIMARY KEY (`user_id`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The log repeats every member column after five log columns. Its own auto key allows many log
    ''' rows for the same user_id, and none of the copied columns keeps the defaults of the member
    ''' table.
    ''' </summary>
    Private Sub MemberLogCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `memberlog` ( "
        strSQL += " `ml_auto` BIGINT(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `ml_date` VARCHAR(20) NOT NULL DEFAULT '', "
        strSQL += " `ml_user` VARCHAR(50) NOT NULL, "
        strSQL += " `ml_com` VARCHAR(50) NOT NULL, "
        strSQL += " `ml_type` CHAR(1) NOT NULL, "
        strSQL += " `user_id` VARCHAR(10) NOT NULL, "
        strSQL += " `user_pass` VARCHAR(100) NOT NULL, "
        strSQL += " `user_jinchal` CHAR(2) NOT NULL, "
        strSQL += " `user_bu` VARCHAR(20) NOT NULL, "
        strSQL += " `user_name` VARCHAR(20) NOT NULL, "
        strSQL += " `user_jungji` VARCHAR(8) NOT NULL, "
        strSQL += " `user_part` VARCHAR(30) NOT NULL, "
        strSQL += " `user_sign` MEDIUMBLOB NOT NULL, "
        strSQL += " `user_signpath` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc1` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc2` VARCHAR(255) NOT NULL, "
        strSQL += " `user_indate` VARCHAR(20) NOT NULL, "
        strSQL += " `user_pwdate` VARCHAR(20) NOT NULL, "
        strSQL += " `user_etc3` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc4` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc5` VARCHAR(255) NOT NULL, "
        strSQL += " `user_certid` VARCHAR(50) NOT NULL, "
        strSQL += " `user_certpass` VARCHAR(50) NOT NULL, "
        strSQL += " `user_certdn` TEXT NOT NULL, "
        strSQL += " `user_certssn` VARCHAR(50) NOT NULL, "
        strSQL += " `user_certstatus` VARCHAR(10) NOT NULL, "
        strSQL += " `user_certsymd` VARCHAR(10) NOT NULL, "
        strSQL += " `user_certeymd` VARCHAR(10) NOT NULL, "
        strSQL += " `user_certnumber` VARCHAR(100) NOT NULL, "
        strSQL += " `user_certdate` VARCHAR(10) NOT NULL, "
        strSQL += " `user_lock` CHAR(1) NOT NULL, "
        strSQL += " `user_lockdate` VARCHAR(20) NOT NULL, "
        strSQL += " `user_prevpass` VARCHAR(100) NOT NULL, "
        strSQL += " `user_ymd` VARCHAR(8) NOT NULL, "
        strSQL += " `user_inmanager` VARCHAR(20) NOT NULL, "
        strSQL += " `user_upmanager` VARCHAR(20) NOT NULL, "
        strSQL += " `user_etc6` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc7` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc8` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc9` VARCHAR(255) NOT NULL, "
        strSQL += " `user_etc10` VARCHAR(255) NOT NULL, "
        strSQL += " `user_dc` CHAR(1) NOT NULL, "
        ' Keyed only by ml_auto, with no index on user_id, so looking up one user's history scans
        ' the whole table.
        strSQL += " PRIMARY KEY (`ml_auto`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The login history table. The three secondary keys support filtering by date text, user and
    ''' status.
    ''' </summary>
    Private Sub LoginLogCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `loginlog` ( "
        strSQL += " `ll_auto` bigint(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `ll_date` varchar(20) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_user` varchar(20) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_status` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_username` varchar(50) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_password` varchar(50) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_computer` varchar(100) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_computerip` varchar(30) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_program` varchar(255) NOT NULL DEFAULT ' ', "
        ' ll_endDate is the only column in this table that may be NULL.
        strSQL += " `ll_endDate` varchar(20) DEFAULT '', "
        strSQL += " `ll_all` char(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_aselect` char(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_ainsert` char(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_adelete` char(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_aupdate` char(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_aprint` char(1) NOT NULL DEFAULT '0', "
        strSQL += " `ll_etc1` varchar(255) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_etc2` varchar(255) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_etc3` varchar(255) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_etc4` varchar(255) NOT NULL DEFAULT ' ', "
        strSQL += " `ll_etc5` varchar(255) NOT NULL DEFAULT ' ', "
        ' llindex1 is on ll_date, which is VARCHAR(20). Range filters on it compare text, so they
        ' follow time order only if every row uses the same fixed-width format.
        strSQL += " PRIMARY KEY (`ll_auto`), "
        strSQL += " KEY `llindex1` (`ll_date`), "
        strSQL += " KEY `llindex2` (`ll_user`), "
        strSQL += " KEY `llindex3` (`ll_status`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The br table, keyed by a seven-character code. Every column except the key is nullable.
    ''' </summary>
    Private Sub BRCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS  `br` ( "
        ' br_code defaults to '', so only one row can be inserted without a code.
        strSQL += " `br_code` VARCHAR(7) NOT NULL DEFAULT '', "
        strSQL += " `br_myung` VARCHAR(255) NULL DEFAULT NULL, "
        strSQL += " `br_username` VARCHAR(10) NULL DEFAULT NULL, "
        strSQL += " `br_toyak` VARCHAR(30) NULL DEFAULT NULL, "
        strSQL += " PRIMARY KEY (`br_code`) "
        strSQL += " ) COMMENT='케어 수납 통장관리 테이블' "
        strSQL += " COLLATE='utf8_general_ci' "
        strSQL += " ENGINE = Aria "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The batch master table. Money amounts are DOUBLE, and its guardian columns mirror those of
    ''' snbaseinfo.
    ''' </summary>
    Private Sub SnbatchCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `snbatch` ( "
        strSQL += " `snb_auto` bigint(20) NOT NULL AUTO_INCREMENT, "
        ' snb_itauto is a plain BIGINT with no foreign key. Keeping it consistent with other
        ' tables is left to the code that writes rows.
        strSQL += " `snb_itauto` bigint(20) NOT NULL, "
        strSQL += " `snb_initial` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snb_calculated` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snb_carecheck` varchar(1) NOT NULL DEFAULT '0', "
        ' snb_vender defaults to '9999', the same default as sinfo_vender in snbaseinfo.
        strSQL += " `snb_vender` varchar(10) NOT NULL DEFAULT '9999' , "
        strSQL += " `snb_saup` varchar(2) NOT NULL, "
        strSQL += " `snb_weibgu` varchar(2) NOT NULL, "
        strSQL += " `snb_chart` varchar(8) NOT NULL, "
        strSQL += " `snb_yuhyung` varchar(2) NOT NULL, "
        strSQL += " `snb_jinchal` varchar(2) NOT NULL, "
        strSQL += " `snb_ymd` varchar(8) NOT NULL, "
        strSQL += " `snb_ibymd` varchar(8) NOT NULL, "
        strSQL += " `snb_jabo` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snb_ym` varchar(6) NOT NULL, "
        strSQL += " `snb_fymd` varchar(8) NOT NULL, "
        strSQL += " `snb_lymd` varchar(8) NOT NULL, "
        strSQL += " `snb_suname` varchar(50) NOT NULL, "
        strSQL += " `snb_sex` varchar(1) NOT NULL, "
        strSQL += " `snb_age` varchar(3) NOT NULL DEFAULT '0', "
        strSQL += " `snb_bscode` varchar(13) NOT NULL, "
        strSQL += " `snb_kwamok` varchar(30) NOT NULL, "
        strSQL += " `snb_jongbl` varchar(1) NOT NULL, "
        strSQL += " `snb_ilsu` int(11) NOT NULL, "
        strSQL += " `snb_chamgo` text NOT NULL, "
        strSQL += " `snb_dc` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snb_inuser` varchar(20) NOT NULL, "
        strSQL += " `snb_dcuser` varchar(20) NOT NULL, "
        strSQL += " `snb_indate` varchar(20) NOT NULL, "
        strSQL += " `snb_dcdate` varchar(20) NOT NULL, "
        strSQL += " `snb_kind` varchar(1) NOT NULL DEFAULT '0', "
        ' The snb_calmethod default is '2' here, while sinfo_calmethod in snbaseinfo defaults to
        ' '1'. A row inserted without this column therefore does not take over the base-info
        ' default.
        strSQL += " `snb_calmethod` varchar(1) NOT NULL DEFAULT '2', "
        strSQL += " `snb_calday` varchar(2) NOT NULL DEFAULT '00', "
        strSQL += " `snb_snday` varchar(2) NOT NULL DEFAULT '00', "
        strSQL += " `snb_carekumak` double NOT NULL, "
        strSQL += " `snb_daiperkumak` double NOT NULL, "
        strSQL += " `snb_etckumak` double NOT NULL, "
        strSQL += " `snb_caretotal` double NOT NULL, "
        strSQL += " `snb_carerest` double NOT NULL, "
        strSQL += " `snb_daiperrest` double NOT NULL, "
        strSQL += " `snb_etcrest` double NOT NULL, "
        strSQL += " `snb_guardianname` varchar(50) NOT NULL, "
        strSQL += " `snb_guardiantel` varchar(30) NOT NULL, "
        strSQL += " `snb_guardianname2` varchar(50) NOT NULL, "
        strSQL += " `snb_guardiantel2` varchar(30) NOT NULL, "
        strSQL += " `snb_dccareper` int(11) NOT NULL, "
        strSQL += " `snb_dcdaiperper` int(11) NOT NULL, "
        strSQL += " `snb_dcetcper` int(11) NOT NULL, "
        strSQL += " `snb_dccarekumak` double NOT NULL, "
        strSQL += " `snb_dcdaiperkumak` double NOT NULL, "
        strSQL += " `snb_dcetckumak` double NOT NULL, "
        strSQL += " `snb_basecarekumak` double NOT NULL, "
        strSQL += " `snb_basecaredaykumak` double NOT NULL, "
        strSQL += " `snb_basedaiperkumak` double NOT NULL, "
        strSQL += " `snb_basedaiperdaykumak` double NOT NULL, "
        strSQL += " `snb_baseetckumak` double NOT NULL, "
        strSQL += " `snb_baseetcdaykumak` double NOT NULL, "
        strSQL += " `snb_lastymd` varchar(8) NOT NULL, "
        strSQL += " `snb_carelast` varchar(8) NOT NULL, "
        strSQL += " `snb_etc1` varchar(50) NOT NULL, "
        strSQL += " `snb_etc2` varchar(50) NOT NULL, "
        strSQL += " `snb_etc3` varchar(50) NOT NULL, "
        strSQL += " `snb_etc4` varchar(50) NOT NULL, "
        strSQL += " `snb_etc5` varchar(50) NOT NULL, "
        strSQL += " `snb_etc6` varchar(50) NOT NULL, "
        strSQL += " `snb_etc7` varchar(50) NOT NULL, "
        strSQL += " `snb_etc8` varchar(50) NOT NULL, "
        strSQL += " `snb_etc9` varchar(50) NOT NULL, "
        strSQL += " `snb_etc10` varchar(50) NOT NULL, "
        ' Ten single-column indexes, one each on saup, weibgu, chart, yuhyung, jinchal, ymd, fymd,
        ' lymd, ibymd and dc. There is no composite index, so each query filter can use at most
        ' one of them directly.
        strSQL += " PRIMARY KEY (`snb_auto`), "
        strSQL += " index snbindex1(snb_saup),"
        strSQL += " index snbindex2(snb_weibgu),"
        strSQL += " index snbindex3(snb_chart),"
        strSQL += " index snbindex4(snb_yuhyung),"
        strSQL += " index snbindex5(snb_jinchal),"
        strSQL += " index snbindex6(snb_ymd),"
        strSQL += " index snbindex7(snb_fymd),"
        strSQL += " index snbindex8(snb_lymd),"
        strSQL += " index snbindex9(snb_ibymd),"
        strSQL += " index snbindex10(snb_dc)"
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The log copy of snbatch, with the same columns in the same order after five log columns.
    ''' Every default is removed, so a log insert must give each value.
    ''' </summary>
    Private Sub SnbatchLogCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `snbatchlog` ( "
        strSQL += " `sbl_auto` bigint(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `sbl_date` VARCHAR(20) NOT NULL, "
        strSQL += " `sbl_user` varchar(50) NOT NULL, "
        strSQL += " `sbl_com` varchar(50) NOT NULL, "
        strSQL += " `sbl_type` char(1) NOT NULL, "
        ' snb_auto is copied here as a plain column and is not a key, so one batch row can have
        ' many log rows.
        strSQL += " `snb_auto` bigint(20) NOT NULL, "
        strSQL += " `snb_itauto` bigint(20) NOT NULL, "
        strSQL += " `snb_initial` varchar(1) NOT NULL , "
        strSQL += " `snb_calculated` varchar(1) NOT NULL , "
        strSQL += " `snb_carecheck` varchar(1) NOT NULL , "
        strSQL += " `snb_vender` varchar(10) NOT NULL, "
        strSQL += " `snb_saup` varchar(2) NOT NULL, "
        strSQL += " `snb_weibgu` varchar(2) NOT NULL, "
        strSQL += " `snb_chart` varchar(8) NOT NULL, "
        strSQL += " `snb_yuhyung` varchar(2) NOT NULL, "
        strSQL += " `snb_jinchal` varchar(2) NOT NULL, "
        strSQL += " `snb_ymd` varchar(8) NOT NULL, "
        strSQL += " `snb_ibymd` varchar(8) NOT NULL, "
        strSQL += " `snb_jabo` varchar(1) NOT NULL , "
        strSQL += " `snb_ym` varchar(6) NOT NULL, "
        strSQL += " `snb_fymd` varchar(8) NOT NULL, "
        strSQL += " `snb_lymd` varchar(8) NOT NULL, "
        strSQL += " `snb_suname` varchar(50) NOT NULL, "
        strSQL += " `snb_sex` varchar(1) NOT NULL, "
        strSQL += " `snb_age` varchar(3) NOT NULL , "
        strSQL += " `snb_bscode` varchar(13) NOT NULL, "
        strSQL += " `snb_kwamok` varchar(30) NOT NULL, "
        strSQL += " `snb_jongbl` varchar(1) NOT NULL, "
        strSQL += " `snb_ilsu` int(11) NOT NULL, "
        strSQL += " `snb_chamgo` text NOT NULL, "
        strSQL += " `snb_dc` varchar(1) NOT NULL , "
        strSQL += " `snb_inuser` varchar(20) NOT NULL, "
        strSQL += " `snb_dcuser` varchar(20) NOT NULL, "
        strSQL += " `snb_indate` varchar(20) NOT NULL, "
        strSQL += " `snb_dcdate` varchar(20) NOT NULL, "
        strSQL += " `snb_kind` varchar(1) NOT NULL , "
        strSQL += " `snb_calmethod` varchar(1) NOT NULL , "
        strSQL += " `snb_calday` varchar(2) NOT NULL , "
        strSQL += " `snb_snday` varchar(2) NOT NULL , "
        strSQL += " `snb_carekumak` double NOT NULL, "
        strSQL += " `snb_daiperkumak` double NOT NULL, "
        strSQL += " `snb_etckumak` double NOT NULL, "
        strSQL += " `snb_caretotal` double NOT NULL, "
        strSQL += " `snb_carerest` double NOT NULL, "
        strSQL += " `snb_daiperrest` double NOT NULL, "
        strSQL += " `snb_etcrest` double NOT NULL, "
        strSQL += " `snb_guardianname` varchar(50) NOT NULL, "
        strSQL += " `snb_guardiantel` varchar(30) NOT NULL, "
        strSQL += " `snb_guardianname2` varchar(50) NOT NULL, "
        strSQL += " `snb_guardiantel2` varchar(30) NOT NULL, "
        strSQL += " `snb_dccareper` int(11) NOT NULL, "
        strSQL += " `snb_dcdaiperper` int(11) NOT NULL, "
        strSQL += " `snb_dcetcper` int(11) NOT NULL, "
        strSQL += " `snb_dccarekumak` double NOT NULL, "
        strSQL += " `snb_dcdaiperkumak` double NOT NULL, "
        strSQL += " `snb_dcetckumak` double NOT NULL, "
        strSQL += " `snb_basecarekumak` double NOT NULL, "
        strSQL += " `snb_basecaredaykumak` double NOT NULL, "
        strSQL += " `snb_basedaiperkumak` double NOT NULL, "
        strSQL += " `snb_basedaiperdaykumak` double NOT NULL, "
        strSQL += " `snb_baseetckumak` double NOT NULL, "
        strSQL += " `snb_baseetcdaykumak` double NOT NULL, "
        strSQL += " `snb_lastymd` varchar(8) NOT NULL, "
        strSQL += " `snb_carelast` varchar(8) NOT NULL, "
        strSQL += " `snb_etc1` varchar(50) NOT NULL, "
        strSQL += " `snb_etc2` varchar(50) NOT NULL, "
        strSQL += " `snb_etc3` varchar(50) NOT NULL, "
        strSQL += " `snb_etc4` varchar(50) NOT NULL, "
        strSQL += " `snb_etc5` varchar(50) NOT NULL, "
        strSQL += " `snb_etc6` varchar(50) NOT NULL, "
        strSQL += " `snb_etc7` varchar(50) NOT NULL, "
        strSQL += " `snb_etc8` varchar(50) NOT NULL, "
        strSQL += " `snb_etc9` varchar(50) NOT NULL, "
        strSQL += " `snb_etc10` varchar(50) NOT NULL, "
        ' Keyed only by sbl_auto, with no secondary index.
        strSQL += " PRIMARY KEY (`sbl_auto`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' This is the only CREATE in this file that qualifies its table with care. The others rely on
    ''' the "care" argument given to My_EXECUTE.
    ''' </summary>
    Private Sub SnbatchMoneyCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS  care.`snbatchmoney` ( "
        strSQL += " `snbm_auto` bigint(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `snbm_section` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snbm_kind` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snbm_itauto` bigint(20) NOT NULL, "
        strSQL += " `snbm_chart` varchar(8) NOT NULL, "
        ' snbm_snbmauto and snbm_snblauto are plain BIGINT references with no foreign key.
        ' snbm_seq orders entries inside one group.
        strSQL += " `snbm_snbmauto` bigint(20) NOT NULL, "
        strSQL += " `snbm_seq` int(11) NOT NULL, "
        strSQL += " `snbm_snblauto` bigint(20) NOT NULL, "
        strSQL += " `snbm_ymd` varchar(8) NOT NULL, "
        strSQL += " `snbm_check` varchar(1) NOT NULL DEFAULT '0', "
        ' snbm_depositkumak and snbm_depositrest are both DOUBLE, so sums of many amounts can
        ' carry floating-point rounding.
        strSQL += " `snbm_depositkumak` double NOT NULL, "
        strSQL += " `snbm_depositrest` double NOT NULL, "
        strSQL += " `snbm_name` varchar(50) NOT NULL, "
        strSQL += " `snbm_dc` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snbm_inuser` varchar(20) NOT NULL, "
        strSQL += " `snbm_dcuser` varchar(20) NOT NULL, "
        strSQL += " `snbm_indate` varchar(20) NOT NULL, "
        strSQL += " `snbm_dcdate` varchar(20) NOT NULL, "
        strSQL += " `snbm_etc1` varchar(50) NOT NULL, "
        strSQL += " `snbm_etc2` varchar(50) NOT NULL, "
        strSQL += " `snbm_etc3` varchar(50) NOT NULL, "
        strSQL += " `snbm_etc4` varchar(50) NOT NULL, "
        strSQL += " `snbm_etc5` varchar(50) NOT NULL, "
        strSQL += " PRIMARY KEY (`snbm_auto`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The per-chart base settings. BohojaListCreate reads its guardian columns, ordering them by
    ''' sinfo_chart and sinfo_ymd.
    ''' </summary>
    Private Sub SnbaseInfoCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `snbaseinfo` ( "
        strSQL += " `sinfo_itauto` bigint(20) NOT NULL, "
        strSQL += " `sinfo_chart` varchar(8) NOT NULL, "
        strSQL += " `sinfo_ibymd` varchar(8) NOT NULL, "
        strSQL += " `sinfo_ymd` varchar(8) NOT NULL, "
        ' sinfo_vender defaults to '9999', matching snb_vender.
        strSQL += " `sinfo_vender` varchar(10) NOT NULL DEFAULT '9999' , "
        ' sinfo_lastymd defaults to '99991231', which sorts after any real eight-digit value when
        ' compared as text.
        strSQL += " `sinfo_lastymd` varchar(8) NOT NULL DEFAULT '99991231', "
        strSQL += " `sinfo_kind` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `sinfo_calmethod` varchar(1) NOT NULL DEFAULT '1', "
        strSQL += " `sinfo_calday` varchar(2) NOT NULL DEFAULT '00', "
        strSQL += " `sinfo_snday` varchar(2) NOT NULL DEFAULT '00', "
        strSQL += " `sinfo_carekumak` double NOT NULL, "
        strSQL += " `sinfo_caredaykumak` double NOT NULL, "
        strSQL += " `sinfo_daiperkumak` double NOT NULL, "
        strSQL += " `sinfo_daiperdaykumak` double NOT NULL, "
        strSQL += " `sinfo_etckumak` double NOT NULL, "
        strSQL += " `sinfo_etcdaykumak` double NOT NULL, "
        strSQL += " `sinfo_guardianname` varchar(50) NOT NULL, "
        strSQL += " `sinfo_guardiantel` varchar(30) NOT NULL, "
        strSQL += " `sinfo_guardianname2` varchar(50) NOT NULL, "
        strSQL += " `sinfo_guardiantel2` varchar(30) NOT NULL, "
        strSQL += " `sinfo_dccareper` int(11) NOT NULL, "
        strSQL += " `sinfo_dcdaiperper` int(11) NOT NULL, "
        strSQL += " `sinfo_dcetcper` int(11) NOT NULL, "
        ' sinfo_chamgo is the only nullable column here. BohojaListCreate does not read it, and
        ' snbaseinfolog declares it NOT NULL.
        strSQL += " `sinfo_chamgo` text DEFAULT NULL, "
        strSQL += " `sinfo_etc1` varchar(50) NOT NULL, "
        strSQL += " `sinfo_etc2` varchar(50) NOT NULL, "
        strSQL += " `sinfo_etc3` varchar(50) NOT NULL, "
        strSQL += " `sinfo_etc4` varchar(50) NOT NULL, "
        strSQL += " `sinfo_etc5` varchar(50) NOT NULL, "
        ' The composite key allows one row for each combination of itauto, chart, ibymd and ymd. A
        ' chart can therefore have several rows, which is why BohojaListCreate keeps only the
        ' first row it meets per chart.
        strSQL += " PRIMARY KEY (`sinfo_itauto`,`sinfo_chart`,`sinfo_ibymd`,`sinfo_ymd`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The log copy of snbaseinfo, which repeats all of its columns after five log columns.
    ''' </summary>
    Private Sub SnbaseInfoLogCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `snbaseinfolog` ( "
        strSQL += " `sbil_auto` BIGINT(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `sbil_date` VARCHAR(20) NOT NULL, "
        strSQL += " `sbil_user` VARCHAR(50) NOT NULL, "
        strSQL += " `sbil_com` VARCHAR(50) NOT NULL, "
        strSQL += " `sbil_type` CHAR(1) NOT NULL, "
        strSQL += " `sinfo_itauto` BIGINT(20) NOT NULL, "
        strSQL += " `sinfo_chart` VARCHAR(8) NOT NULL, "
        strSQL += " `sinfo_ibymd` VARCHAR(8) NOT NULL, "
        strSQL += " `sinfo_ymd` VARCHAR(8) NOT NULL, "
        strSQL += " `sinfo_vender` VARCHAR(10) NOT NULL, "
        strSQL += " `sinfo_lastymd` VARCHAR(8) NOT NULL, "
        strSQL += " `sinfo_kind` VARCHAR(1) NOT NULL, "
        strSQL += " `sinfo_calmethod` VARCHAR(1) NOT NULL, "
        strSQL += " `sinfo_calday` VARCHAR(2) NOT NULL, "
        strSQL += " `sinfo_snday` VARCHAR(2) NOT NULL, "
        strSQL += " `sinfo_carekumak` DOUBLE NOT NULL, "
        strSQL += " `sinfo_caredaykumak` DOUBLE NOT NULL, "
        strSQL += " `sinfo_daiperkumak` DOUBLE NOT NULL, "
        strSQL += " `sinfo_daiperdaykumak` DOUBLE NOT NULL, "
        strSQL += " `sinfo_etckumak` DOUBLE NOT NULL, "
        strSQL += " `sinfo_etcdaykumak` DOUBLE NOT NULL, "
        strSQL += " `sinfo_guardianname` VARCHAR(50) NOT NULL, "
        strSQL += " `sinfo_guardiantel` VARCHAR(30) NOT NULL, "
        strSQL += " `sinfo_guardianname2` VARCHAR(50) NOT NULL, "
        strSQL += " `sinfo_guardiantel2` VARCHAR(30) NOT NULL, "
        strSQL += " `sinfo_dccareper` INT(11) NOT NULL, "
        strSQL += " `sinfo_dcdaiperper` INT(11) NOT NULL, "
        strSQL += " `sinfo_dcetcper` INT(11) NOT NULL, "
        ' This copy is NOT NULL while sinfo_chamgo in snbaseinfo accepts NULL, so logging a row
        ' whose value is NULL needs a substitute value.
        strSQL += " `sinfo_chamgo` TEXT NOT NULL, "
        strSQL += " `sinfo_etc1` VARCHAR(50) NOT NULL, "
        strSQL += " `sinfo_etc2` VARCHAR(50) NOT NULL, "
        strSQL += " `sinfo_etc3` VARCHAR(50) NOT NULL, "
        strSQL += " `sinfo_etc4` VARCHAR(50) NOT NULL, "
        strSQL += " `sinfo_etc5` VARCHAR(50) NOT NULL, "
        strSQL += " PRIMARY KEY (`sbil_auto`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' The upgrade step runs before CREATE IF NOT EXISTS. An existing table gets tj_vender added,
    ''' and the CREATE then does nothing. A missing table is skipped by the Rows.Count check and
    ''' gets the full layout from the CREATE below.
    ''' </summary>
    Private Sub TongJangCareCreate()
        Dim dtTableExistAndColumn As DataTable = clsCareConnection.TableSchema_SetDataTable(myCon, "care", "tongjangcare")
        ' AndAlso keeps FieldTypeExist from running on an empty schema result. The column is added
        ' when FieldTypeExist reports False for the name and type VARCHAR(10).
        If dtTableExistAndColumn.Rows.Count <> 0 AndAlso clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "tj_vender", "VARCHAR(10)") = False Then
            Dim strSQL As String = " ALTER TABLE care.tongjangcare "
            strSQL += " ADD tj_vender VARCHAR(10) NOT NULL "
            ' The ALTER goes through clsCareConnection.DB_EXECUTE, while the CREATE below goes
            ' through My_EXECUTE.
            clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
        End If

        ' This column list must include every column the ALTER above adds, so new and upgraded
        ' databases end up with the same columns. Column order can still differ, because ADD
        ' appends tj_vender at the end.
        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `tongjangcare` ( "
        sSql += " `tj_auto` bigint(11) NOT NULL AUTO_INCREMENT, "
        sSql += " `tj_ymd` varchar(8) NOT NULL DEFAULT '', "
        sSql += " `tj_gubun` char(1) NOT NULL DEFAULT '', "
        sSql += " `tj_gbauto` int(11) NOT NULL DEFAULT 0, "
        sSql += " `tj_vender` VARCHAR(10) NOT NULL, "
        sSql += " `tj_chart` varchar(8) NOT NULL DEFAULT '', "
        sSql += " `tj_suname` varchar(50) NOT NULL DEFAULT '', "
        sSql += " `tj_snymd` varchar(8) NOT NULL DEFAULT '', "
        sSql += " `tj_indate` varchar(14) NOT NULL DEFAULT '', "
        sSql += " `tj_inkumak` double NOT NULL DEFAULT 0, "
        sSql += " `tj_inname` varchar(60) NOT NULL DEFAULT '', "
        sSql += " `tj_account` varchar(60) NOT NULL DEFAULT '', "
        ' tj_bank may be NULL here but is NOT NULL in tongjangcarelog, so a NULL bank has to be
        ' replaced when it is copied to the log.
        sSql += " `tj_bank` varchar(60) DEFAULT NULL, "
        sSql += " `tj_accname` varchar(60) NOT NULL DEFAULT '', "
        sSql += " `tj_etc1` double NOT NULL DEFAULT 0, "
        sSql += " `tj_etc2` double NOT NULL DEFAULT 0, "
        sSql += " `tj_etc3` varchar(60) NOT NULL DEFAULT '', "
        sSql += " `tj_etc4` varchar(60) NOT NULL DEFAULT '', "
        sSql += " `tj_etc5` varchar(60) NOT NULL DEFAULT '', "
        sSql += " `tj_num` varchar(13) NOT NULL DEFAULT '', "
        sSql += " PRIMARY KEY (`tj_auto`), "
        ' tjindex1 and tjindex3 cover the same three columns in a different order. One serves
        ' lookups that start from the chart and the other lookups that start from the date.
        sSql += " KEY `tjindex1` (`tj_chart`,`tj_ymd`,`tj_gubun`), "
        sSql += " KEY `tjindex2` (`tj_gbauto`), "
        sSql += " KEY `tjindex3` (`tj_ymd`,`tj_gubun`,`tj_chart`) "
        sSql += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0"
        My_EXECUTE(myCon, sSql, "care")
    End Sub

    ''' <summary>
    ''' Same upgrade-then-create pattern as TongJangCareCreate, applied to the log table.
    ''' </summary>
    Private Sub TongJangCareLogCreate()
        Dim dtTableExistAndColumn As DataTable = clsCareConnection.TableSchema_SetDataTable(myCon, "care", "tongjangcarelog")
        ' The check and the ALTER use clsCareConnection, and both name the tongjangcarelog table
        ' in the "care" database.
        If dtTableExistAndColumn.Rows.Count <> 0 AndAlso clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "tj_vender", "VARCHAR(10)") = False Then
            Dim strSQL As String = " ALTER TABLE care.tongjangcarelog "
            strSQL += " ADD tj_vender VARCHAR(10) NOT NULL "
            clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
        End If

        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `tongjangcarelog` ( "
        sSql += " `tl_auto` BIGINT(20) NOT NULL AUTO_INCREMENT, "
        sSql += " `tl_date` VARCHAR(20) NOT NULL, "
        sSql += " `tl_user` VARCHAR(50) NOT NULL, "
        sSql += " `tl_com` VARCHAR(50) NOT NULL, "
        sSql += " `tl_type` CHAR(1) NOT NULL, "
        sSql += " `tj_auto` BIGINT(11) NOT NULL, "
        sSql += " `tj_ymd` VARCHAR(8) NOT NULL, "
        sSql += " `tj_gubun` CHAR(1) NOT NULL, "
        sSql += " `tj_gbauto` INT(11) NOT NULL, "
        sSql += " `tj_vender` VARCHAR(10) NOT NULL, "
        sSql += " `tj_chart` VARCHAR(8) NOT NULL, "
        sSql += " `tj_suname` VARCHAR(50) NOT NULL, "
        sSql += " `tj_snymd` VARCHAR(8) NOT NULL, "
        sSql += " `tj_indate` VARCHAR(14) NOT NULL, "
        sSql += " `tj_inkumak` DOUBLE NOT NULL, "
        sSql += " `tj_inname` VARCHAR(60) NOT NULL, "
        sSql += " `tj_account` VARCHAR(60) NOT NULL, "
        sSql += " `tj_bank` VARCHAR(60) NOT NULL, "
        sSql += " `tj_accname` VARCHAR(60) NOT NULL, "
        sSql += " `tj_etc1` DOUBLE NOT NULL, "
        sSql += " `tj_etc2` DOUBLE NOT NULL, "
        sSql += " `tj_etc3` VARCHAR(60) NOT NULL, "
        sSql += " `tj_etc4` VARCHAR(60) NOT NULL, "
        sSql += " `tj_etc5` VARCHAR(60) NOT NULL, "
        sSql += " `tj_num` VARCHAR(13) NOT NULL, "
        sSql += " PRIMARY KEY (`tl_auto`) "
        sSql += " ) COLLATE='utf8_general_ci' ENGINE = Aria "
        My_EXECUTE(myCon, sSql, "care")
    End Sub

    ''' <summary>
    ''' Upgrades an existing vender table one column at a time, then runs CREATE IF NOT EXISTS for
    ''' new databases. Each check is independent, so a table missing several columns is brought up
    ''' to date in a single call.
    ''' </summary>
    Private Sub VenderCreate()
        Dim dtTableExistAndColumn As DataTable = clsCareConnection.TableSchema_SetDataTable(myCon, "care", "vender")
        ' All five checks read the same schema snapshot taken before any ALTER, so an earlier
        ' ALTER in this block does not change what a later check sees.
        If dtTableExistAndColumn.Rows.Count <> 0 Then
            ' The two sign columns are nullable LONGBLOBs with no default, so existing rows get
            ' NULL when they are added.
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_sign", "LONGBLOB") = False Then
                Dim strSQL As String = " ALTER TABLE care.vender "
                strSQL += " ADD vender_sign LONGBLOB NULL DEFAULT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_sign2", "LONGBLOB") = False Then
                Dim strSQL As String = " ALTER TABLE care.vender "
                strSQL += " ADD vender_sign2 LONGBLOB NULL DEFAULT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            ' vender_address is added as NOT NULL without a default, so existing rows receive the
            ' server's implicit value for the column.
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_address", "VARCHAR(255)") = False Then
                Dim strSQL As String = " ALTER TABLE care.vender "
                strSQL += " ADD vender_address VARCHAR(255) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            ' MODIFY, not ADD: vender_tel already exists in older tables, and this changes its
            ' type to VARCHAR(50) when the check does not find that type.
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_tel", "VARCHAR(50)") = False Then
                Dim strSQL As String = " ALTER TABLE care.vender "
                strSQL += " MODIFY vender_tel VARCHAR(50) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_fax", "VARCHAR(50)") = False Then
                Dim strSQL As String = " ALTER TABLE care.vender "
                strSQL += " MODIFY vender_fax VARCHAR(50) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
        End If

        ' This column list matches what the ALTER steps produce, so fresh and upgraded tables
        ' agree on columns, although their order can differ.
        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `vender` ( "
        sSql += " `vender_auto` VARCHAR(10) NOT NULL DEFAULT '', "
        sSql += " `vender_nm` VARCHAR(50) NOT NULL, "
        sSql += " `vender_nm2` VARCHAR(50) NOT NULL, "
        sSql += " `vender_saup` VARCHAR(10) NOT NULL, "
        sSql += " `vender_ceo` VARCHAR(10) NOT NULL, "
        sSql += " `vender_tel` VARCHAR(50) NOT NULL, "
        sSql += " `vender_fax` VARCHAR(50) NOT NULL, "
        sSql += " `vender_email` VARCHAR(100) NOT NULL, "
        sSql += " `vender_upcode` VARCHAR(10) NOT NULL, "
        sSql += " `vender_uptae` VARCHAR(50) NOT NULL, "
        sSql += " `vender_upjong` VARCHAR(50) NOT NULL, "
        sSql += " `vender_startymd` VARCHAR(8) NOT NULL, "
        sSql += " `vender_endymd` VARCHAR(8) NOT NULL, "
        sSql += " `vender_createdt` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP, "
        sSql += " `vender_dc` CHAR(1) NOT NULL DEFAULT '0', "
        sSql += " `vender_address` VARCHAR(255) NOT NULL, "
        ' The two sign columns exist only in vender. venderlog does not copy them.
        sSql += " `vender_sign` LONGBLOB NULL DEFAULT NULL, "
        sSql += " `vender_sign2` LONGBLOB NULL DEFAULT NULL, "
        sSql += " PRIMARY KEY (`vender_auto`) "
        sSql += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0"
        My_EXECUTE(myCon, sSql, "care")
    End Sub

    ''' <summary>
    ''' Upgrades venderlog with the same address, tel and fax steps as VenderCreate, but without the
    ''' sign columns.
    ''' </summary>
    Private Sub VenderLogCreate()
        Dim dtTableExistAndColumn As DataTable = clsCareConnection.TableSchema_SetDataTable(myCon, "care", "venderlog")
        ' Only an existing table is altered. A new one comes from the CREATE below, which already
        ' has these column types.
        If dtTableExistAndColumn.Rows.Count <> 0 Then
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_address", "VARCHAR(255)") = False Then
                Dim strSQL As String = " ALTER TABLE care.venderlog "
                strSQL += " ADD vender_address VARCHAR(255) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_tel", "VARCHAR(50)") = False Then
                Dim strSQL As String = " ALTER TABLE care.venderlog "
                strSQL += " MODIFY vender_tel VARCHAR(50) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "vender_fax", "VARCHAR(50)") = False Then
                Dim strSQL As String = " ALTER TABLE care.venderlog "
                strSQL += " MODIFY vender_fax VARCHAR(50) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
        End If

        ' Repeats the vender columns except the two sign columns, after five log columns.
        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `venderlog` ( "
        sSql += " `vl_auto` BIGINT(20) NOT NULL AUTO_INCREMENT, "
        sSql += " `vl_date` VARCHAR(20) NOT NULL, "
        sSql += " `vl_user` VARCHAR(50) NOT NULL , "
        sSql += " `vl_com` VARCHAR(50) NOT NULL , "
        sSql += " `vl_type` CHAR(1) NOT NULL , "
        sSql += " `vender_auto` VARCHAR(10) NOT NULL , "
        sSql += " `vender_nm` VARCHAR(50) NOT NULL , "
        sSql += " `vender_nm2` VARCHAR(50) NOT NULL , "
        sSql += " `vender_saup` VARCHAR(10) NOT NULL , "
        sSql += " `vender_ceo` VARCHAR(10) NOT NULL , "
        sSql += " `vender_tel` VARCHAR(50) NOT NULL , "
        sSql += " `vender_fax` VARCHAR(50) NOT NULL , "
        sSql += " `vender_email` VARCHAR(100) NOT NULL , "
        sSql += " `vender_upcode` VARCHAR(10) NOT NULL , "
        sSql += " `vender_uptae` VARCHAR(50) NOT NULL , "
        sSql += " `vender_upjong` VARCHAR(50) NOT NULL , "
        sSql += " `vender_startymd` VARCHAR(8) NOT NULL , "
        sSql += " `vender_endymd` VARCHAR(8) NOT NULL , "
        ' vender_createdt has no default here, unlike in vender, so a log insert must copy the
        ' timestamp explicitly.
        sSql += " `vender_createdt` TIMESTAMP NOT NULL , "
        sSql += " `vender_dc` CHAR(1) NOT NULL , "
        sSql += " `vender_address` VARCHAR(255) NOT NULL, "
        sSql += " PRIMARY KEY (`vl_auto`) "
        sSql += " ) COMMENT='거래처 관리 로그' COLLATE='utf8_general_ci' ENGINE = Aria "
        My_EXECUTE(myCon, sSql, "care")
    End Sub

    ''' <summary>
    ''' Adds up to three columns to an existing caresunap table, then runs CREATE IF NOT EXISTS for
    ''' new databases.
    ''' </summary>
    Private Sub CareSunapCreate()
        Dim dtTableExistAndColumn As DataTable = clsCareConnection.TableSchema_SetDataTable(myCon, "care", "caresunap")
        If dtTableExistAndColumn.Rows.Count <> 0 Then
            ' cs_inkumakdc and cs_intongjang are added as NOT NULL DOUBLE without a default, so
            ' existing rows receive the server's implicit value.
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "cs_inkumakdc", "DOUBLE") = False Then
                Dim strSQL As String = " ALTER TABLE care.caresunap "
                strSQL += " ADD cs_inkumakdc DOUBLE NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "cs_intongjang", "DOUBLE") = False Then
                Dim strSQL As String = " ALTER TABLE care.caresunap "
                strSQL += " ADD cs_intongjang DOUBLE NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "cs_uservender", "VARCHAR(10)") = False Then
                Dim strSQL As String = " ALTER TABLE care.caresunap "
                strSQL += " ADD cs_uservender VARCHAR(10) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
        End If

        ' cs_ymd and cs_num default to a single space. csindex covers both columns, serving
        ' lookups by date or by date and number.
        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `caresunap` ( "
        sSql += " `cs_auto` BIGINT(11) NOT NULL AUTO_INCREMENT, "
        sSql += " `cs_ymd` VARCHAR(8) NOT NULL DEFAULT ' ', "
        sSql += " `cs_num` VARCHAR(5) NOT NULL DEFAULT ' ', "
        sSql += " `cs_time` VARCHAR(4) NOT NULL, "
        sSql += " `cs_vender` VARCHAR(10) NOT NULL, "
        sSql += " `cs_chart` VARCHAR(8) NOT NULL, "
        sSql += " `cs_yuhyung` CHAR(2) NOT NULL, "
        sSql += " `cs_jongbl` CHAR(1) NOT NULL, "
        sSql += " `cs_suname` VARCHAR(20) NOT NULL, "
        sSql += " `cs_sex` VARCHAR(2) NOT NULL, "
        ' cs_bscode is CHAR(9) here, while snb_bscode in snbatch is VARCHAR(13), so longer codes
        ' from there do not fit.
        sSql += " `cs_bscode` CHAR(9) NOT NULL, "
        sSql += " `cs_intongjang` DOUBLE NOT NULL, "
        sSql += " `cs_inkumak` DOUBLE NOT NULL, "
        sSql += " `cs_inkumakcard` DOUBLE NOT NULL, "
        sSql += " `cs_inuser` VARCHAR(10) NOT NULL, "
        sSql += " `cs_hbkumak` DOUBLE NOT NULL, "
        sSql += " `cs_hbuser` VARCHAR(10) NOT NULL, "
        sSql += " `cs_memo` TEXT NOT NULL, "
        sSql += " `cs_etc1` VARCHAR(60) NOT NULL, "
        sSql += " `cs_etc2` VARCHAR(60) NOT NULL, "
        sSql += " `cs_etc3` VARCHAR(60) NOT NULL, "
        sSql += " `cs_saup` VARCHAR(2) NOT NULL, "
        ' cs_inkumakdc and cs_uservender sit at the end here, the same place the ALTER steps add
        ' them, so fresh and upgraded tables end in the same order.
        sSql += " `cs_inkumakdc` DOUBLE NOT NULL, "
        sSql += " `cs_uservender` VARCHAR(10) NOT NULL, "
        sSql += " PRIMARY KEY (`cs_auto`), "
        sSql += " INDEX `csindex` (`cs_ymd`, `cs_num`) "
        sSql += " ) COLLATE='utf8_general_ci' ENGINE = Aria "
        My_EXECUTE(myCon, sSql, "care")
    End Sub

    ''' <summary>
    ''' The same three upgrade checks as CareSunapCreate, applied to the log table before its
    ''' CREATE.
    ''' </summary>
    Private Sub CareSuNapLogCreate()
        Dim dtTableExistAndColumn As DataTable = clsCareConnection.TableSchema_SetDataTable(myCon, "care", "caresunaplog")
        If dtTableExistAndColumn.Rows.Count <> 0 Then
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "cs_inkumakdc", "DOUBLE") = False Then
                Dim strSQL As String = " ALTER TABLE care.caresunaplog "
                strSQL += " ADD cs_inkumakdc DOUBLE NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "cs_intongjang", "DOUBLE") = False Then
                Dim strSQL As String = " ALTER TABLE care.caresunaplog "
                strSQL += " ADD cs_intongjang DOUBLE NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
            If clsCareConnection.FieldTypeExist(dtTableExistAndColumn, "cs_uservender", "VARCHAR(10)") = False Then
                Dim strSQL As String = " ALTER TABLE care.caresunaplog "
                strSQL += " ADD cs_uservender VARCHAR(10) NOT NULL "
                clsCareConnection.DB_EXECUTE(myCon, strSQL, "care")
            End If
        End If

        ' Repeats the caresunap columns after five log columns, keyed by cl_auto so one cs_auto
        ' can have many log rows.
        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `caresunaplog` ( "
        sSql += " `cl_auto` bigint(20) NOT NULL AUTO_INCREMENT, "
        sSql += " `cl_date` VARCHAR(20) NOT NULL, "
        sSql += " `cl_user` varchar(50) NOT NULL, "
        sSql += " `cl_com` varchar(50) NOT NULL, "
        sSql += " `cl_type` char(1) NOT NULL, "
        sSql += " `cs_auto` BIGINT(11) NOT NULL , "
        sSql += " `cs_ymd` VARCHAR(8) NOT NULL, "
        sSql += " `cs_num` VARCHAR(5) NOT NULL, "
        sSql += " `cs_time` VARCHAR(4) NOT NULL, "
        sSql += " `cs_vender` VARCHAR(10) NOT NULL, "
        sSql += " `cs_chart` VARCHAR(8) NOT NULL, "
        sSql += " `cs_yuhyung` CHAR(2) NOT NULL, "
        sSql += " `cs_jongbl` CHAR(1) NOT NULL, "
        sSql += " `cs_suname` VARCHAR(20) NOT NULL, "
        sSql += " `cs_sex` VARCHAR(2) NOT NULL, "
        sSql += " `cs_bscode` CHAR(9) NOT NULL, "
        sSql += " `cs_intongjang` DOUBLE NOT NULL, "
        sSql += " `cs_inkumak` DOUBLE NOT NULL, "
        sSql += " `cs_inkumakcard` DOUBLE NOT NULL, "
        sSql += " `cs_inuser` VARCHAR(10) NOT NULL, "
        sSql += " `cs_hbkumak` DOUBLE NOT NULL, "
        sSql += " `cs_hbuser` VARCHAR(10) NOT NULL, "
        sSql += " `cs_memo` TEXT NOT NULL, "
        sSql += " `cs_etc1` VARCHAR(60) NOT NULL, "
        sSql += " `cs_etc2` VARCHAR(60) NOT NULL, "
        sSql += " `cs_etc3` VARCHAR(60) NOT NULL, "
        sSql += " `cs_saup` VARCHAR(2) NOT NULL, "
        sSql += " `cs_inkumakdc` DOUBLE NOT NULL, "
        sSql += " `cs_uservender` VARCHAR(10) NOT NULL, "
        sSql += " PRIMARY KEY (`cl_auto`) "
        sSql += " ) COLLATE='utf8_general_ci' ENGINE = Aria "
        My_EXECUTE(myCon, sSql, "care")
    End Sub

    ''' <summary>
    ''' The per-entry lines of a batch, linked to snbatch through snbl_snbauto. snblindex orders
    ''' them by batch, section and seq.
    ''' </summary>
    Private Sub SnbatchListCreate()
        Dim strSQL As String = " CREATE TABLE IF NOT EXISTS `snbatchlist` ( "
        strSQL += " `snbl_auto` bigint(20) NOT NULL AUTO_INCREMENT, "
        strSQL += " `snbl_snbauto` bigint(20) NOT NULL, "
        strSQL += " `snbl_section` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snbl_seq` int(11) NOT NULL, "
        strSQL += " `snbl_snymd` varchar(8) NOT NULL, "
        strSQL += " `snbl_carecheck` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snbl_sunapgu` varchar(1) NOT NULL DEFAULT '0', "
        ' snbl_tongyn defaults to 'N', while the other flag columns default to '0'.
        strSQL += " `snbl_tongyn` varchar(1) NOT NULL DEFAULT 'N', "
        strSQL += " `snbl_carekumak` double NOT NULL, "
        strSQL += " `snbl_daiperkumak` double NOT NULL, "
        strSQL += " `snbl_etckumak` double NOT NULL, "
        strSQL += " `snbl_caretotal` double NOT NULL, "
        strSQL += " `snbl_carerest` double NOT NULL, "
        strSQL += " `snbl_daiperrest` double NOT NULL, "
        strSQL += " `snbl_etcrest` double NOT NULL, "
        strSQL += " `snbl_depositkumak` double NOT NULL, "
        strSQL += " `snbl_depositrest` double NOT NULL, "
        strSQL += " `snbl_carecashkumak` double NOT NULL, "
        strSQL += " `snbl_carecardkumak` double NOT NULL, "
        strSQL += " `snbl_caredckumak` double NOT NULL, "
        strSQL += " `snbl_daipercashkumak` double NOT NULL, "
        strSQL += " `snbl_daipercardkumak` double NOT NULL, "
        strSQL += " `snbl_daiperdckumak` double NOT NULL, "
        strSQL += " `snbl_etccashkumak` double NOT NULL, "
        strSQL += " `snbl_etccardkumak` double NOT NULL, "
        strSQL += " `snbl_etcdckumak` double NOT NULL, "
        strSQL += " `snbl_sdckumak` double NOT NULL, "
        strSQL += " `snbl_caresdckumak` double NOT NULL, "
        strSQL += " `snbl_daipersdckumak` double NOT NULL, "
        strSQL += " `snbl_etcsdckumak` double NOT NULL, "
        strSQL += " `snbl_dc` varchar(1) NOT NULL DEFAULT '0', "
        strSQL += " `snbl_inuser` varchar(20) NOT NULL, "
        strSQL += " `snbl_dcuser` varchar(20) NOT NULL, "
        strSQL += " `snbl_indate` varchar(20) NOT NULL, "
        strSQL += " `snbl_dcdate` varchar(20) NOT NULL, "
        strSQL += " `snbl_etc1` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc2` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc3` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc4` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc5` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc6` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc7` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc8` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc9` varchar(50) NOT NULL, "
        strSQL += " `snbl_etc10` varchar(50) NOT NULL, "
        ' snbl_csauto is a plain BIGINT with no default and no index, so inserts must supply it.
        strSQL += " `snbl_csauto` BIGINT(20) NOT NULL, "
        strSQL += " PRIMARY KEY (`snbl_auto`), "
        ' A lookup by snbl_snbauto alone, or by snbl_snbauto and snbl_section, can use this index
        ' as a prefix.
        strSQL += " KEY `snblindex` (`snbl_snbauto`,`snbl_section`,`snbl_seq`) "
        strSQL += " ) ENGINE=Aria DEFAULT CHARSET=utf8 PAGE_CHECKSUM=1 ROW_FORMAT=PAGE TRANSACTIONAL=0 "
        My_EXECUTE(myCon, strSQL, "care")
    End Sub

    ''' <summary>
    ''' Memo rows attached to snbatchmoney entries through sm_snbmauto, which has no index and no
    ''' foreign key.
    ''' </summary>
    Private Sub SbMoneyCreate()
        Dim sSql As String = " CREATE TABLE IF NOT EXISTS `sbmoney` ( "
        sSql += " `sm_auto` BIGINT(20) NOT NULL AUTO_INCREMENT, "
        sSql += " `sm_snbmauto` BIGINT(20) NOT NULL, "
        sSql += " `sm_memo` TEXT NOT NULL, "
        ' sm_createdt is filled by the server when an insert leaves it out.
        sSql += " `sm_createdt` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP, "
        sSql += " PRIMARY KEY (`sm_auto`) "
        sSql += " ) COMMENT='snbatchmoney선납금 임금 메모 항목 테이블' ENGINE = Aria "
        My_EXECUTE(myCon, sSql, "care")
    End Sub
End Module
