' Reads a MySQL table's column and index metadata from INFORMATION_SCHEMA into one DataTable with
' columns 필드명, 타입 and 인덱스명, then answers existence questions against it. TableSchema_SetDataTable
' builds the query and runs it through DB_SELECT, and the Exist functions filter the returned
' DataTable with DataTable.Select. DB_SELECT and DB_EXECUTE switch the passed connection's current
' database first, and that switch stays in effect after they return. Query errors are logged
' rather than thrown.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports cspDrawPrint.modDraw
Imports cspDrawPrint.modPrint
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspControls.ctlText
Imports DevComponents.DotNetBar

Public Class clsCareConnection

#Region " Table Schema 관련 함수 Set "
    '① 지정된 Table의 Schema 정보를 가지고 있는 DataTable을 반환한다.
    Public Function TableSchema_SetDataTable(ByVal MyCon As MySqlConnection, ByVal DbName As String, ByVal TbName As String) As DataTable
        ' The names are concatenated into the query text, so they are escaped first, and Nothing
        ' becomes an empty string.
        Dim dbNmEsc As String = MySqlHelper.EscapeString(If(DbName, ""))
        Dim tbNmEsc As String = MySqlHelper.EscapeString(If(TbName, ""))
        Dim qry As String
        qry = " SELECT 필드명, 타입, 인덱스명 FROM ( "
        ' Column rows carry an empty index name and index rows an empty type. Sorting by index
        ' name then position puts column rows first in table order, then each index's columns in
        ' key order, which PrimaryKeyExist depends on.
        qry += " SELECT COLUMN_NAME 필드명, COLUMN_TYPE 타입, '' AS 인덱스명, ORDINAL_POSITION AS 순번 "
        qry += " FROM INFORMATION_SCHEMA.COLUMNS "
        qry += " WHERE TABLE_SCHEMA = '" & dbNmEsc & "' AND TABLE_NAME = '" & tbNmEsc & "' "
        qry += " UNION ALL "
        qry += " SELECT COLUMN_NAME, '', IFNULL(INDEX_NAME, ''), SEQ_IN_INDEX "
        qry += " FROM INFORMATION_SCHEMA.STATISTICS "
        qry += " WHERE TABLE_SCHEMA = '" & dbNmEsc & "' AND TABLE_NAME = '" & tbNmEsc & "') SchemaInfo "
        qry += " ORDER BY 인덱스명, 순번 "

        Return DB_SELECT(MyCon, qry, DbName)
    End Function

    ' MySql Connection을 이용해서 DB를 ADO 로직 처리 : 1.Select Query
    Public Function DB_SELECT(ByVal tCon As MySqlConnection, ByVal SQuery As String, Optional ByVal DBNm As String = "") As DataTable
        Dim da As MySqlDataAdapter = New MySqlDataAdapter
        Dim cmd As MySqlCommand = New MySqlCommand With {.CommandTimeout = 600}
        Dim dTable As DataTable = New DataTable

        ' An empty or blank name falls back to "care".
        If Trim(DBNm) = "" Then DBNm = "care"

        cmd.Connection = tCon
        ' The comparison ignores case, and the database change persists on the connection.
        If UCase(tCon.Database) <> UCase(DBNm) Then tCon.ChangeDatabase(DBNm)
        cmd.CommandText = SQuery
        da.SelectCommand = cmd

        Try
            da.Fill(dTable)
        Catch ex As Exception
            ' A failed query is logged and the DataTable is still returned, so callers see it like
            ' an empty result.
            cspModCommon.modCommon.ErrLog2(ex.Message & "/ Query => " & SQuery, True)
        End Try

        Return dTable
    End Function

    Public Sub DB_EXECUTE(ByVal tCon As MySqlConnection, ByVal SQuery As String, Optional ByVal DBNm As String = "")
        Dim cmd As MySqlCommand = New MySqlCommand With {.CommandTimeout = 600}

        ' Unlike DB_SELECT, the default here is WSREC.DBDir.
        If Trim(DBNm) = "" Then DBNm = WSREC.DBDir

        cmd.Connection = tCon
        If UCase(tCon.Database) <> UCase(DBNm) Then tCon.ChangeDatabase(DBNm)
        cmd.CommandText = SQuery
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(ex.Message & "/ Query => " & SQuery, True)
        End Try
    End Sub

    Public Function FieldExist(ByVal dT As DataTable, ByVal FieldName As String) As Boolean
        Return IIf(dT.Select("필드명 = '" & FieldName & "' ").Length = 0, False, True)
    End Function

    Public Function IndexExist(ByVal dT As DataTable, ByVal IndexName As String) As Boolean
        Return IIf(dT.Select("인덱스명 = '" & IndexName & "' ").Length = 0, False, True)
    End Function

    Public Function FieldTypeExist(ByVal dT As DataTable, ByVal FieldName As String, ByVal TypeName As String) As Boolean
        ' Only column rows have a type, so TypeName must match COLUMN_TYPE exactly as MySQL
        ' reports it, e.g. "varchar(20)".
        If dT.Select("필드명 = '" & FieldName & "' AND 타입 = '" & TypeName & "' ").Length <> 0 Then
            Return True
        End If
        Return False
    End Function

    Public Function PrimaryKeyExist(ByVal dT As DataTable, ParamArray FieldNameArr() As String) As Boolean
        Dim rtnVal As Boolean = True
        Dim chkPk() As DataRow = dT.Select(" 인덱스명 = 'PRIMARY' ")

        Dim DTlst As New List(Of String)
        For i = 0 To UBound(chkPk)
            DTlst.Add(Trim(chkPk(i)("필드명") & ""))
        Next

        If (DTlst.Count > 0) Then
            ' Key columns are joined in SEQ_IN_INDEX order and compared without regard to case.
            ' For example, key (a,b) matches ("A","B") but not ("b","a").
            rtnVal = (UCase(Join(DTlst.ToArray(), ",")) = UCase(Join(FieldNameArr, ",")))
        Else
            rtnVal = False
        End If

        Return rtnVal
    End Function
#End Region
End Class
