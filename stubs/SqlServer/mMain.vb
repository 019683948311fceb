' Stands in for Microsoft SQL Server, which cannot be had here. A small console server that speaks
' SQL Server's wire protocol (TDS 7.4, as Mono's System.Data.SqlClient speaks it) on 127.0.0.1 and
' hands the SQL to SQLite through Mono.Data.Sqlite. Each database is one SQLite file <name>.mdf in
' the data folder; master.mdf is created at the start.
'   mono SqlServer.exe --port 1433 --data DIR --user sa --password PW
' With --script FILE it runs that T-SQL script (batches split at GO lines) on the data folder and
' ends: how the sample accounting company (AccountingSample.sql) is made.
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading

Module mMain

    Friend strDataDir As String = "data"
    Friend strLoginUser As String = "sa"
    Friend strLoginPassword As String = ""

    Function Main(ByVal args As String()) As Integer
        Dim intPort As Integer = 1433
        Dim strScript As String = Nothing
        For i As Integer = 0 To args.Length - 2 Step 2
            Select Case args(i)
                Case "--port" : intPort = CInt(args(i + 1))
                Case "--data" : strDataDir = args(i + 1)
                Case "--user" : strLoginUser = args(i + 1)
                Case "--password" : strLoginPassword = args(i + 1)
                Case "--script" : strScript = args(i + 1)
            End Select
        Next
        CultureInfo.DefaultThreadCurrentCulture = CultureInfo.InvariantCulture
        Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        strDataDir = Path.GetFullPath(strDataDir)
        Directory.CreateDirectory(strDataDir)
        clSqlSession.Prepare()
        If strScript IsNot Nothing Then
            Dim oSql As New clSqlSession
            oSql.Open("master", strLoginUser)
            For Each strBatch As String In Regex.Split(File.ReadAllText(strScript), "^GO\r?$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                oSql.Execute(strBatch, Nothing, New List(Of clResult))
            Next
            oSql.Close()
            Return 0
        End If

        Dim lsnMain As New TcpListener(IPAddress.Loopback, intPort)
        lsnMain.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & intPort & ", data in " & strDataDir)
        Do
            Dim oSession As New clTdsSession(lsnMain.AcceptTcpClient())
            Dim thSession As New Thread(AddressOf oSession.Run)
            thSession.IsBackground = True
            thSession.Start()
        Loop
    End Function

End Module
