' Part of the stand-in for Microsoft SQL Server: the SQL of one connection, run on SQLite files
' through Mono.Data.Sqlite. The server's own statements (USE, CREATE/DROP DATABASE, BACKUP, RESTORE,
' sp_helpfile, sp_detach_db) work on the data folder; T-SQL is rewritten for SQLite only as far as
' the program's SQL needs it.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Friend Class clSqlError
    Inherits Exception
    Public intNumber As Integer
    Public bytClass As Byte

    Public Sub New(ByVal Number As Integer, ByVal Message As String, Optional ByVal SeverityClass As Byte = 16)
        MyBase.New(Message)
        intNumber = Number
        bytClass = SeverityClass
    End Sub
End Class

''' <summary>
''' A result column with its TDS wire type: E7 nvarchar (FFFF = max), 26 int, 68 bit, 6A decimal,
''' 6E money, 6D float, 6F datetime, 24 uniqueidentifier, A5 varbinary (FFFF = max).
''' </summary>
Friend Class clColumn
    Public strName As String
    Public bytType As Byte
    Public intSize As Integer
    Public bytPrecision As Byte
    Public bytScale As Byte
End Class

''' <summary>
''' What one statement gave: rows (lstColumns Nothing when none), a row count, a database change.
''' </summary>
Friend Class clResult
    Public lstColumns As List(Of clColumn)
    Public lstRows As New List(Of Object())
    Public intCmd As Integer
    Public lngCount As Long
    Public strDatabase As String
    Public strOldDatabase As String
End Class

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Friend Class clGetDate
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        ' GETDATE here gives text in DateFormat, with three millisecond digits, while SQL Server's
        ' GETDATE gives a datetime value.
        Return Now.ToString(clSqlSession.DateFormat)
    End Function
End Class

<SqliteFunction(Name:="NEWID", Arguments:=0, FuncType:=FunctionType.Scalar)>
Friend Class clNewID
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        ' NEWID here gives an upper-case string, while SQL Server's NEWID gives a uniqueidentifier
        ' value.
        Return Guid.NewGuid().ToString().ToUpperInvariant()
    End Function
End Class

''' <summary>
''' Only the two-argument form is registered, while SQL Server's CHARINDEX also takes an optional
''' start position. The search here is ordinal and ignores case, while SQL Server's follows the
''' collation.
''' </summary>
<SqliteFunction(Name:="CHARINDEX", Arguments:=2, FuncType:=FunctionType.Scalar)>
Friend Class clCharIndex
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        Return CStr(args(1)).IndexOf(CStr(args(0)), StringComparison.OrdinalIgnoreCase) + 1
    End Function
End Class

Friend Class clSqlSession

    Public Const DateFormat As String = "yyyy-MM-dd HH:mm:ss.fff"
    Private Const NameOrValue As String = "(N?'(?:[^']|'')*'|@\w+|\[[^\]]+\]|\w+)"

    Public strDatabase As String
    Private strInitialDatabase As String
    Private strUser As String
    Private cnLite As SqliteConnection
    Private blnInTransaction As Boolean

    ''' <summary>
    ''' Registers the T-SQL functions SQLite lacks and makes sure master exists.
    ''' </summary>
    Public Shared Sub Prepare()
        SqliteFunction.RegisterFunction(GetType(clGetDate))
        SqliteFunction.RegisterFunction(GetType(clNewID))
        SqliteFunction.RegisterFunction(GetType(clCharIndex))
        If Not File.Exists(FilePath("master")) Then File.WriteAllBytes(FilePath("master"), New Byte() {})
    End Sub

#Region "Databases in the data folder"

    Private Shared Function FilePath(ByVal strName As String) As String
        Return Path.Combine(strDataDir, strName & ".mdf")
    End Function

    ''' <summary>
    ''' The databases, master first: every <name>.mdf of the data folder that is not detached.
    ''' </summary>
    Private Shared Function ListDatabases() As List(Of String)
        Dim lstNames As New List(Of String)
        For Each strFile As String In Directory.GetFiles(strDataDir, "*.mdf")
            If Not File.Exists(Path.ChangeExtension(strFile, ".detached")) Then lstNames.Add(Path.GetFileNameWithoutExtension(strFile))
        Next
        lstNames.Sort(Function(a, b) If(a = "master", -1, If(b = "master", 1, String.Compare(a, b, StringComparison.OrdinalIgnoreCase))))
        Return lstNames
    End Function

    Private Shared Function FindDatabase(ByVal strName As String) As String
        Return ListDatabases().Find(Function(s) String.Equals(s, strName, StringComparison.OrdinalIgnoreCase))
    End Function

    Private Shared Function NeedDatabase(ByVal strName As String) As String
        Dim strFound As String = FindDatabase(strName)
        If strFound Is Nothing Then Throw New clSqlError(911, "Database '" & strName & "' does not exist. Make sure that the name is entered correctly.")
        Return strFound
    End Function

    Private Shared Function OpenFile(ByVal strFile As String) As SqliteConnection
        Dim cn As New SqliteConnection("Data Source=" & strFile & ";Default Timeout=30")
        cn.Open()
        Return cn
    End Function

    Public Sub Open(ByVal strName As String, ByVal strLogin As String)
        strUser = strLogin
        Connect(FindDatabase(strName))
        If strDatabase Is Nothing Then Throw New clSqlError(4060, "Cannot open database """ & strName & """ requested by the login. The login failed.", 11)
        strInitialDatabase = strDatabase
    End Sub

    ''' <summary>
    ''' Opens the database's file, with the server's own tables attached as schema sys.
    ''' </summary>
    Private Sub Connect(ByVal strName As String)
        If strName Is Nothing Then Return
        Close()
        cnLite = OpenFile(FilePath(strName))
        Run(cnLite, "ATTACH DATABASE ':memory:' AS sys", Nothing)
        Run(cnLite, "CREATE TABLE sys.databases (name nvarchar(128) COLLATE NOCASE, database_id int, create_date datetime)", Nothing)
        Run(cnLite, "CREATE TABLE sys.sysdatabases (name nvarchar(128) COLLATE NOCASE, dbid smallint, crdate datetime, filename nvarchar(260))", Nothing)
        Run(cnLite, "CREATE TABLE sys.master_files (database_id int, file_id int, name nvarchar(128) COLLATE NOCASE, physical_name nvarchar(260), type tinyint, size int)", Nothing)
        strDatabase = strName
    End Sub

    Private Sub RefreshSysTables()
        For Each strTable As String In New String() {"databases", "sysdatabases", "master_files"}
            Run(cnLite, "DELETE FROM sys." & strTable, Nothing)
        Next
        Dim lstNames As List(Of String) = ListDatabases()
        For i As Integer = 0 To lstNames.Count - 1
            Dim fi As New FileInfo(FilePath(lstNames(i)))
            ' Only files in the data folder get rows, with master as 1 and the rest from 5 up. SQL
            ' Server also always lists tempdb, model and msdb, which have no rows here.
            Dim dicRow As New Dictionary(Of String, Object) From {{"@name", lstNames(i)}, {"@id", If(i = 0, 1, i + 4)}, {"@created", fi.CreationTime}, {"@file", fi.FullName}, {"@size", fi.Length \ 8192}}
            Run(cnLite, "INSERT INTO sys.databases VALUES (@name, @id, @created)", dicRow)
            Run(cnLite, "INSERT INTO sys.sysdatabases VALUES (@name, @id, @created, @file)", dicRow)
            Run(cnLite, "INSERT INTO sys.master_files VALUES (@id, 1, @name, @file, 0, @size)", dicRow)
        Next
    End Sub

    Public Sub Close()
        If cnLite IsNot Nothing Then cnLite.Dispose()
        cnLite = Nothing
        blnInTransaction = False
    End Sub

    ''' <summary>
    ''' The reset-connection flag: an open transaction is rolled back and the login's database comes back.
    ''' </summary>
    Public Sub Reset()
        If blnInTransaction Then EndTransaction(False)
        If strDatabase <> strInitialDatabase Then Connect(FindDatabase(strInitialDatabase))
    End Sub

    Public Sub BeginTransaction()
        ' SQLite's BEGIN does not nest, so a second BeginTransaction fails here. SQL Server nests
        ' transactions and counts them in @@TRANCOUNT.
        Run(cnLite, "BEGIN", Nothing)
        blnInTransaction = True
    End Sub

    Public Sub EndTransaction(ByVal blnCommit As Boolean)
        ' A rollback without a transaction gets 3902 here too. SQL Server gives 3903 for ROLLBACK
        ' and keeps 3902 for COMMIT.
        If Not blnInTransaction Then Throw New clSqlError(3902, "The transaction request has no corresponding BEGIN TRANSACTION.")
        Try
            Run(cnLite, If(blnCommit, "COMMIT", "ROLLBACK"), Nothing)
        Catch ex As clSqlError When Not blnCommit
            'SQLite has already rolled it back itself.
        End Try
        blnInTransaction = False
    End Sub

#End Region

#Region "Statements"

    ''' <summary>
    ''' Runs each statement of a batch (or of sp_executesql's text) and adds its result; stops at the
    ''' first error, which it throws as clSqlError.
    ''' </summary>
    Public Sub Execute(ByVal strText As String, ByVal dicParams As Dictionary(Of String, Object), ByVal lstResults As List(Of clResult))
        If dicParams Is Nothing Then dicParams = New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Try
            ' SplitStatements cuts only at semicolons. SQL Server needs none between statements,
            ' so such a batch reaches SQLite here as one statement.
            For Each strStatement As String In SplitStatements(strText)
                lstResults.Add(ExecuteStatement(strStatement, dicParams))
            Next
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is UnauthorizedAccessException OrElse TypeOf ex Is SqliteException
            Throw New clSqlError(5123, ex.Message.Replace(vbCrLf, " ").Replace(vbLf, " "))
        End Try
    End Sub

    Public Sub ExecuteProcedure(ByVal strProc As String, ByVal dicParams As Dictionary(Of String, Object), ByVal lstResults As List(Of clResult))
        Select Case strProc.ToLowerInvariant().Replace("dbo.", "")
            Case "sp_helpfile"
                RefreshSysTables()
                ' This gives one row, for the data file, with no growth column. SQL Server's
                ' sp_helpfile also lists the log file and has a growth column.
                lstResults.Add(Run(cnLite, "SELECT name, file_id AS fileid, physical_name AS filename, 'PRIMARY' AS filegroup, (size * 8) || ' KB' AS size, 'Unlimited' AS maxsize, 'data only' AS usage FROM sys.master_files WHERE name = @db", New Dictionary(Of String, Object) From {{"@db", strDatabase}}))
            Case "sp_detach_db"
                Dim strName As String = NeedDatabase(CStr(dicParams("@dbname")))
                If strName = strDatabase Then Throw New clSqlError(3703, "Cannot detach the database '" & strName & "' because it is currently in use.")
                ' Detaching only leaves a .detached marker beside the file, which ListDatabases
                ' then skips. SQL Server removes the database from the server.
                File.WriteAllBytes(Path.ChangeExtension(FilePath(strName), ".detached"), New Byte() {})
                lstResults.Add(New clResult)
            Case Else
                Throw New clSqlError(2812, "Could not find stored procedure '" & strProc & "'.")
        End Select
    End Sub

    Private Function ExecuteStatement(ByVal strStatement As String, ByVal dicParams As Dictionary(Of String, Object)) As clResult
        Dim m As Match
        Dim oResult As New clResult
        m = Regex.Match(strStatement, "^USE\s+" & NameOrValue & "$", RegexOptions.IgnoreCase)
        If m.Success Then
            oResult.strOldDatabase = strDatabase
            Connect(NeedDatabase(Arg(m, 1, dicParams)))
            oResult.strDatabase = strDatabase
            Return oResult
        End If
        m = Regex.Match(strStatement, "^CREATE\s+DATABASE\s+" & NameOrValue & "(\s+ON\s*\(\s*FILENAME\s*=\s*" & NameOrValue & "\s*\)\s*FOR\s+ATTACH\w*)?$", RegexOptions.IgnoreCase)
        If m.Success Then
            Dim strName As String = Arg(m, 1, dicParams)
            Dim strFile As String = FilePath(strName)
            If strName.IndexOfAny(New Char() {"/"c, "\"c}) >= 0 Then Throw New clSqlError(5105, "A file activation error occurred for database '" & strName & "'.")
            If m.Groups(2).Success Then
                'attach: the data file comes into the data folder under the new name.
                Dim strSource As String = Path.GetFullPath(Arg(m, 3, dicParams).Replace("\"c, Path.DirectorySeparatorChar))
                If FindDatabase(strName) IsNot Nothing Then Throw New clSqlError(1801, "Database '" & strName & "' already exists. Choose a different database name.")
                ' FOR ATTACH copies the file into the data folder here, while SQL Server attaches
                ' the file where it lies.
                If strSource <> strFile Then File.Copy(strSource, strFile)
                File.Delete(Path.ChangeExtension(strFile, ".detached"))
            Else
                If File.Exists(strFile) Then Throw New clSqlError(1801, "Database '" & strName & "' already exists. Choose a different database name.")
                ' Only an empty data file is made, while SQL Server also creates a log file.
                File.WriteAllBytes(strFile, New Byte() {})
            End If
            Return oResult
        End If
        m = Regex.Match(strStatement, "^(?:IF\s+DB_ID\s*\(\s*" & NameOrValue & "\s*\)\s+IS\s+NOT\s+NULL\s+)?DROP\s+DATABASE\s+" & NameOrValue & "$", RegexOptions.IgnoreCase)
        If m.Success Then
            If m.Groups(1).Success AndAlso FindDatabase(Arg(m, 1, dicParams)) Is Nothing Then Return oResult
            Dim strName As String = FindDatabase(Arg(m, 2, dicParams))
            If strName Is Nothing Then Throw New clSqlError(3701, "Cannot drop the database '" & Arg(m, 2, dicParams) & "', because it does not exist or you do not have permission.")
            If strName = strDatabase OrElse strName = "master" Then Throw New clSqlError(3702, "Cannot drop database """ & strName & """ because it is currently in use.")
            File.Delete(FilePath(strName))
            Return oResult
        End If
        m = Regex.Match(strStatement, "^BACKUP\s+DATABASE\s+" & NameOrValue & "\s+TO\s+DISK\s*=\s*" & NameOrValue & "(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            Backup(NeedDatabase(Arg(m, 1, dicParams)), BackupFile(m, 2, dicParams), Regex.Match(m.Groups(3).Value, "DESCRIPTION\s*=\s*" & NameOrValue, RegexOptions.IgnoreCase), dicParams)
            Return oResult
        End If
        m = Regex.Match(strStatement, "^RESTORE\s+(FILELISTONLY|HEADERONLY)\s+FROM\s+DISK\s*=\s*" & NameOrValue & "(\s+WITH.*)?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            'both lists come from the backupset row that BACKUP wrote into the copy.
            Using cn As SqliteConnection = OpenBackup(BackupFile(m, 2, dicParams))
                If m.Groups(1).Value.ToUpperInvariant() = "HEADERONLY" Then Return Run(cn, "SELECT * FROM backupset", Nothing)
                ' Only one row comes back, for the data file. SQL Server's RESTORE FILELISTONLY
                ' also lists the log file.
                Return Run(cn, "SELECT DatabaseName AS LogicalName, @dir || DatabaseName || '.mdf' AS PhysicalName, 'D' AS Type, 'PRIMARY' AS FileGroupName, BackupSize AS Size, 35184372080640 AS MaxSize, 1 AS FileId FROM backupset", New Dictionary(Of String, Object) From {{"@dir", strDataDir & Path.DirectorySeparatorChar}})
            End Using
        End If
        m = Regex.Match(strStatement, "^RESTORE\s+DATABASE\s+" & NameOrValue & "\s+FROM\s+DISK\s*=\s*" & NameOrValue & "(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then
            Restore(Arg(m, 1, dicParams), BackupFile(m, 2, dicParams), Regex.IsMatch(m.Groups(3).Value, "\bREPLACE\b", RegexOptions.IgnoreCase))
            Return oResult
        End If
        ' SET statements are accepted and ignored here, while SQL Server applies them to the
        ' session, for example SET NOCOUNT ON.
        If Regex.IsMatch(strStatement, "^SET\s", RegexOptions.IgnoreCase) Then Return oResult
        Return Run(cnLite, Rewrite(strStatement, dicParams), dicParams)
    End Function

    ''' <summary>
    ''' The value of a name, literal or @parameter matched by Value.
    ''' </summary>
    Private Shared Function Arg(ByVal m As Match, ByVal intGroup As Integer, ByVal dicParams As Dictionary(Of String, Object)) As String
        Dim s As String = m.Groups(intGroup).Value
        If s.StartsWith("@") Then
            If Not dicParams.ContainsKey(s) Then Throw New clSqlError(137, "Must declare the scalar variable """ & s & """.", 15)
            Return CStr(dicParams(s))
        End If
        If s.StartsWith("[") Then Return s.Substring(1, s.Length - 2).Replace("]]", "]")
        If s.EndsWith("'") Then Return s.Substring(s.IndexOf("'"c) + 1, s.Length - s.IndexOf("'"c) - 2).Replace("''", "'")
        Return s
    End Function

    Private Shared Function BackupFile(ByVal m As Match, ByVal intGroup As Integer, ByVal dicParams As Dictionary(Of String, Object)) As String
        Return Path.GetFullPath(Arg(m, intGroup, dicParams).Replace("\"c, Path.DirectorySeparatorChar))
    End Function

    Private Shared Function OpenBackup(ByVal strFile As String) As SqliteConnection
        If Not File.Exists(strFile) Then Throw New clSqlError(3201, "Cannot open backup device '" & strFile & "'. Operating system error 2(The system cannot find the file specified.).")
        Return OpenFile(strFile)
    End Function

    ''' <summary>
    ''' BACKUP DATABASE: a copy of the file, with its header as a backupset row inside the copy.
    ''' </summary>
    Private Sub Backup(ByVal strName As String, ByVal strFile As String, ByVal mDescription As Match, ByVal dicParams As Dictionary(Of String, Object))
        Try
            ' Each backup overwrites the target file. SQL Server by default (NOINIT) appends a new
            ' backup set to an existing media file.
            File.Copy(FilePath(strName), strFile, True)
        Catch ex As IOException
            Throw New clSqlError(3201, "Cannot open backup device '" & strFile & "'. " & ex.Message)
        End Try
        Using cn As SqliteConnection = OpenFile(strFile)
            Run(cn, "CREATE TABLE backupset (BackupName nvarchar(128), BackupDescription nvarchar(255), BackupType smallint, ExpirationDate datetime, Compressed bit, Position smallint, DeviceType tinyint, UserName nvarchar(128), ServerName nvarchar(128), DatabaseName nvarchar(128), DatabaseVersion int, DatabaseCreationDate datetime, BackupSize bigint, FirstLSN bigint, LastLSN bigint, CheckpointLSN bigint, DatabaseBackupLSN bigint, BackupStartDate datetime, BackupFinishDate datetime, SortOrder smallint, CodePage smallint, UnicodeLocaleId int, UnicodeComparisonStyle int, CompatibilityLevel tinyint, SoftwareVendorId int, SoftwareVersionMajor int, SoftwareVersionMinor int, SoftwareVersionBuild int, MachineName nvarchar(128))", Nothing)
            Dim dicRow As New Dictionary(Of String, Object) From {{"@description", If(mDescription.Success, Arg(mDescription, 1, dicParams), Nothing)}, {"@user", strUser}, {"@server", Environment.MachineName}, {"@name", strName}, {"@created", File.GetCreationTime(FilePath(strName))}, {"@size", New FileInfo(strFile).Length}}
            Run(cn, "INSERT INTO backupset VALUES (NULL, @description, 1, NULL, 0, 1, 2, @user, @server, @name, 706, @created, @size, 0, 0, 0, 0, GETDATE(), GETDATE(), 52, 0, 1033, 196609, 100, 4608, 11, 0, 2100, @server)", dicRow)
        End Using
    End Sub

    ''' <summary>
    ''' RESTORE DATABASE: the copy goes back into the data folder (MOVE targets are the server's own
    ''' folder), without its backupset row.
    ''' </summary>
    Private Sub Restore(ByVal strName As String, ByVal strFile As String, ByVal blnReplace As Boolean)
        Dim strExisting As String = FindDatabase(strName)
        If strExisting IsNot Nothing AndAlso Not blnReplace Then Throw New clSqlError(1834, "The file '" & FilePath(strExisting) & "' cannot be overwritten. It is being used by database '" & strExisting & "'.")
        If strExisting IsNot Nothing AndAlso strExisting = strDatabase Then Throw New clSqlError(3101, "Exclusive access could not be obtained because the database is in use.")
        OpenBackup(strFile).Dispose()
        If strExisting IsNot Nothing Then File.Delete(FilePath(strExisting))
        File.Copy(strFile, FilePath(strName), True)
        Using cn As SqliteConnection = OpenFile(FilePath(strName))
            Run(cn, "DROP TABLE IF EXISTS backupset", Nothing)
        End Using
    End Sub

    ''' <summary>
    ''' Runs one SQLite statement and reads its rows; the wire type of each column comes from its
    ''' declared type, or from its values when it has none (expressions, parameters).
    ''' </summary>
    Private Function Run(ByVal cn As SqliteConnection, ByVal strSql As String, ByVal dicParams As Dictionary(Of String, Object)) As clResult
        Dim oResult As New clResult
        Try
            Using cm As New SqliteCommand(strSql, cn)
                If dicParams IsNot Nothing Then
                    For Each mp As Match In Regex.Matches(strSql, "@\w+")
                        If dicParams.ContainsKey(mp.Value) AndAlso Not cm.Parameters.Contains(mp.Value) Then cm.Parameters.AddWithValue(mp.Value, ToSqlite(dicParams(mp.Value)))
                    Next
                End If
                Using dr As SqliteDataReader = cm.ExecuteReader()
                    If dr.FieldCount > 0 Then
                        Dim strNames(dr.FieldCount - 1) As String
                        Dim strTypes(dr.FieldCount - 1) As String
                        For i As Integer = 0 To dr.FieldCount - 1
                            strNames(i) = dr.GetName(i)
                            strTypes(i) = dr.GetDataTypeName(i)
                        Next
                        Do While dr.Read()
                            Dim oRow(dr.FieldCount - 1) As Object
                            dr.GetValues(oRow)
                            oResult.lstRows.Add(oRow)
                        Loop
                        oResult.lstColumns = New List(Of clColumn)
                        For i As Integer = 0 To strNames.Length - 1
                            oResult.lstColumns.Add(MakeColumn(strNames(i), strTypes(i), oResult.lstRows, i))
                        Next
                    End If
                    dr.Close()
                    Select Case Regex.Match(strSql, "^\s*(\w+)").Groups(1).Value.ToUpperInvariant()
                        Case "SELECT" : oResult.intCmd = &HC1
                        Case "INSERT" : oResult.intCmd = &HC3
                        Case "DELETE" : oResult.intCmd = &HC4
                        Case "UPDATE" : oResult.intCmd = &HC5
                    End Select
                    oResult.lngCount = If(oResult.intCmd = &HC1, oResult.lstRows.Count, Math.Max(dr.RecordsAffected, 0))
                End Using
            End Using
        Catch ex As SqliteException
            Throw New clSqlError(SqlNumber(ex.Message), ex.Message.Replace(vbCrLf, " ").Replace(vbLf, " "))
        Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
            Throw New clSqlError(241, "Conversion failed when reading a value: " & ex.Message)
        End Try
        Return oResult
    End Function

    Private Shared Function SqlNumber(ByVal strMessage As String) As Integer
        If strMessage.Contains("no such table") Then Return 208
        If strMessage.Contains("no such column") Then Return 207
        If strMessage.Contains("UNIQUE constraint") Then Return 2627
        If strMessage.Contains("NOT NULL constraint") Then Return 515
        If strMessage.Contains("syntax error") Then Return 102
        Return 50000
    End Function

    Private Shared Function ToSqlite(ByVal oValue As Object) As Object
        If oValue Is Nothing Then Return DBNull.Value
        If TypeOf oValue Is Boolean Then Return If(CBool(oValue), 1L, 0L)
        If TypeOf oValue Is Date Then Return CDate(oValue).ToString(DateFormat)
        If TypeOf oValue Is Guid Then Return oValue.ToString().ToUpperInvariant()
        If TypeOf oValue Is Decimal OrElse TypeOf oValue Is Single Then Return CDbl(oValue)
        If TypeOf oValue Is Byte OrElse TypeOf oValue Is Short OrElse TypeOf oValue Is Integer Then Return CLng(oValue)
        Return oValue
    End Function

    Private Shared Function MakeColumn(ByVal strName As String, ByVal strDeclared As String, ByVal lstRows As List(Of Object()), ByVal i As Integer) As clColumn
        Dim oColumn As New clColumn With {.strName = strName}
        Dim m As Match = Regex.Match(If(strDeclared, "").ToLowerInvariant(), "^(\w+)\s*(?:\(\s*(\d+)\s*(?:,\s*(\d+)\s*)?\))?")
        Dim strType As String = m.Groups(1).Value
        Dim intLength As Integer = If(m.Groups(2).Success, CInt(m.Groups(2).Value), 0)
        If Not Regex.IsMatch(strType, "^(n?(var)?char|n?text|sysname|int|integer|tinyint|smallint|bigint|bit|decimal|numeric|money|smallmoney|float|real|datetime|smalldatetime|date|uniqueidentifier|varbinary|binary|image)$") Then
            'no declared type: the values say (an integer that fits is int, as SQL Server types it).
            strType = ""
            For Each oRow As Object() In lstRows
                Dim o As Object = oRow(i)
                If TypeOf o Is String Then
                    strType = "nvarchar"
                    If CStr(o).Length > 4000 Then intLength = -1
                ElseIf strType = "" OrElse strType = "int" Then
                    If TypeOf o Is Long Then strType = If(CLng(o) > Integer.MaxValue OrElse CLng(o) < Integer.MinValue, "bigint", "int")
                    If TypeOf o Is Double OrElse TypeOf o Is Decimal Then strType = "float"
                    If TypeOf o Is Byte() Then strType = "varbinary"
                    If TypeOf o Is Boolean Then strType = "bit"
                End If
            Next
            If strType = "" Then strType = "nvarchar"
            If strType = "nvarchar" AndAlso intLength = 0 Then intLength = 4000
        End If
        Select Case strType
            Case "int", "integer" : oColumn.bytType = &H26 : oColumn.intSize = 4
            Case "tinyint" : oColumn.bytType = &H26 : oColumn.intSize = 1
            Case "smallint" : oColumn.bytType = &H26 : oColumn.intSize = 2
            Case "bigint" : oColumn.bytType = &H26 : oColumn.intSize = 8
            Case "bit" : oColumn.bytType = &H68 : oColumn.intSize = 1
            ' smallmoney goes out as 8-byte money here, while SQL Server sends smallmoney in 4
            ' bytes.
            Case "money", "smallmoney" : oColumn.bytType = &H6E : oColumn.intSize = 8
            ' real goes out as an 8-byte float here, while SQL Server sends real in 4 bytes.
            Case "float", "real" : oColumn.bytType = &H6D : oColumn.intSize = 8
            ' date and smalldatetime go out as 8-byte datetime here. SQL Server sends date in its
            ' own 3-byte type and smalldatetime in 4 bytes.
            Case "datetime", "smalldatetime", "date" : oColumn.bytType = &H6F : oColumn.intSize = 8
            Case "uniqueidentifier" : oColumn.bytType = &H24 : oColumn.intSize = 16
            Case "decimal", "numeric"
                oColumn.bytType = &H6A
                oColumn.bytPrecision = CByte(If(m.Groups(2).Success, intLength, 18))
                oColumn.bytScale = CByte(If(m.Groups(3).Success, CInt(m.Groups(3).Value), 0))
                oColumn.intSize = If(oColumn.bytPrecision <= 9, 5, If(oColumn.bytPrecision <= 19, 9, If(oColumn.bytPrecision <= 28, 13, 17)))
            Case "varbinary", "binary", "image"
                oColumn.bytType = &HA5
                oColumn.intSize = If(intLength > 0 AndAlso intLength <= 8000, intLength, &HFFFF)
            Case Else
                ' char, varchar and text columns go out as nvarchar here, while SQL Server sends
                ' non-Unicode text in its own wire types.
                oColumn.bytType = &HE7
                oColumn.intSize = If(intLength > 0 AndAlso intLength <= 4000, intLength * 2, &HFFFF)
        End Select
        Return oColumn
    End Function

#End Region

#Region "T-SQL for SQLite"

    ''' <summary>
    ''' Cuts text into pieces: even indexes are code, odd ones are quoted ('strings', [names],
    ''' "names") or comments.
    ''' </summary>
    Private Shared Function Pieces(ByVal s As String) As List(Of String)
        Dim lstPieces As New List(Of String)
        Dim intStart As Integer = 0
        Dim i As Integer = 0
        Do While i < s.Length
            Dim strEnd As String = Nothing
            Select Case s(i)
                Case "'"c : strEnd = "'"
                Case "["c : strEnd = "]"
                Case """"c : strEnd = """"
                Case "-"c : If i + 1 < s.Length AndAlso s(i + 1) = "-"c Then strEnd = vbLf
                Case "/"c : If i + 1 < s.Length AndAlso s(i + 1) = "*"c Then strEnd = "*/"
            End Select
            If strEnd Is Nothing Then
                i += 1
                Continue Do
            End If
            Dim j As Integer = s.IndexOf(strEnd, i + 1)
            Do While j >= 0 AndAlso strEnd.Length = 1 AndAlso strEnd <> vbLf AndAlso j + 1 < s.Length AndAlso s(j + 1) = strEnd(0)
                j = s.IndexOf(strEnd, j + 2)
            Loop
            j = If(j < 0, s.Length, j + strEnd.Length)
            lstPieces.Add(s.Substring(intStart, i - intStart))
            lstPieces.Add(s.Substring(i, j - i))
            intStart = j
            i = j
        Loop
        lstPieces.Add(s.Substring(intStart))
        Return lstPieces
    End Function

    Private Shared Function IsComment(ByVal strPiece As String) As Boolean
        Return strPiece.StartsWith("--") OrElse strPiece.StartsWith("/*")
    End Function

    ''' <summary>
    ''' The statements of a batch (split at semicolons), without comments.
    ''' </summary>
    Private Shared Function SplitStatements(ByVal strText As String) As List(Of String)
        Dim lstStatements As New List(Of String)
        Dim sb As New StringBuilder
        Dim lstPieces As List(Of String) = Pieces(strText)
        For i As Integer = 0 To lstPieces.Count - 1
            If i Mod 2 = 1 Then
                If Not IsComment(lstPieces(i)) Then sb.Append(lstPieces(i)) Else sb.Append(" ")
                Continue For
            End If
            Dim strParts() As String = lstPieces(i).Split(";"c)
            For k As Integer = 0 To strParts.Length - 1
                If k > 0 Then
                    lstStatements.Add(sb.ToString().Trim())
                    sb.Clear()
                End If
                sb.Append(strParts(k))
            Next
        Next
        lstStatements.Add(sb.ToString().Trim())
        lstStatements.RemoveAll(Function(s) s = "")
        Return lstStatements
    End Function

    ''' <summary>
    ''' T-SQL to SQLite: schema prefixes, master's views, N'..', ISNULL, + on strings, TOP n, @names
    ''' (which must be declared), and in CREATE TABLE the T-SQL types with text compared without case.
    ''' GETDATE, NEWID and CHARINDEX are SQLite functions of this server.
    ''' </summary>
    Private Function Rewrite(ByVal strStatement As String, ByVal dicParams As Dictionary(Of String, Object)) As String
        strStatement = Regex.Replace(strStatement, "\[?\bmaster\]?\s*\.\s*\[?(dbo|sys)\]?\s*\.", "sys.", RegexOptions.IgnoreCase)
        strStatement = Regex.Replace(strStatement, "(\[dbo\]|\bdbo)\s*\.\s*", "", RegexOptions.IgnoreCase)
        Dim blnCreateTable As Boolean = Regex.IsMatch(strStatement, "^CREATE\s+TABLE\b", RegexOptions.IgnoreCase)
        Dim lstPieces As List(Of String) = Pieces(strStatement)
        Dim strLimit As String = ""
        For i As Integer = 0 To lstPieces.Count - 1 Step 2
            Dim s As String = lstPieces(i)
            Dim blnLiteralBefore As Boolean = i > 0 AndAlso lstPieces(i - 1).StartsWith("'")
            Dim blnLiteralAfter As Boolean = i + 1 < lstPieces.Count AndAlso lstPieces(i + 1).StartsWith("'")
            If blnLiteralAfter Then s = Regex.Replace(s, "(?<![\w@#$])N$", "", RegexOptions.IgnoreCase)
            ' Only a + next to a string literal becomes ||. Between two columns the + stays, and
            ' SQLite does numeric addition there where SQL Server would join strings.
            If blnLiteralAfter Then s = Regex.Replace(s, "\+(\s*)$", "||$1")
            If blnLiteralBefore Then s = Regex.Replace(s, "^(\s*)\+", "$1||")
            Do While Regex.IsMatch(s, "\+\s*[\w.]+\s*\|\||\|\|\s*[\w.]+\s*\+")
                s = Regex.Replace(s, "\+(\s*[\w.]+\s*)\|\||\|\|(\s*[\w.]+\s*)\+", "||$1$2||")
            Loop
            s = Regex.Replace(s, "\bISNULL\s*\(", "IFNULL(", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "@@?\w+", Function(mp As Match) As String
                                                If mp.Value.StartsWith("@@") Then Return mp.Value
                                                If Not dicParams.ContainsKey(mp.Value) Then Throw New clSqlError(137, "Must declare the scalar variable """ & mp.Value & """.", 15)
                                                Return mp.Value.ToLowerInvariant()
                                            End Function)
            If i = 0 Then
                ' Only TOP with a number literal is rewritten. TOP (@n) and TOP n PERCENT are left
                ' unchanged, and SQLite does not know TOP.
                Dim mTop As Match = Regex.Match(s, "^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s*\(?\s*(\d+)\s*\)?", RegexOptions.IgnoreCase)
                If mTop.Success Then
                    s = mTop.Groups(1).Value & s.Substring(mTop.Length)
                    strLimit = " LIMIT " & mTop.Groups(2).Value
                End If
            End If
            If blnCreateTable Then
                s = Regex.Replace(s, "\(\s*max\s*\)|\b(NON)?CLUSTERED\b", "", RegexOptions.IgnoreCase)
                ' SQLite's NOCASE folds only ASCII letters, so accented letters still compare with
                ' case here. SQL Server's case-insensitive collations fold them too.
                s = Regex.Replace(s, "\b(n?(var)?char|n?text|sysname|uniqueidentifier)\b(\s*\(\s*\d+\s*\))?", "$0 COLLATE NOCASE", RegexOptions.IgnoreCase)
            End If
            lstPieces(i) = s
        Next
        Dim strSql As String = String.Concat(lstPieces) & strLimit
        If Regex.IsMatch(strSql, "\bsys\s*\.", RegexOptions.IgnoreCase) Then RefreshSysTables()
        Return strSql
    End Function

#End Region

End Class
