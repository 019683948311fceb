Imports System.Data.SqlClient

''' <summary>
''' Connections to the SQL Server stand-in that scripts/test.sh starts for the tests
''' (NORRELIO_SQL_PORT, NORRELIO_SQL_USER, NORRELIO_SQL_PASSWORD).
''' </summary>
Friend Module mTestServer

    Friend Function OpenConnection() As SqlConnection
        Dim cn As New SqlConnection(MasterConnectionString())
        cn.Open()
        Return cn
    End Function

    Friend Function MasterConnectionString() As String
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = "127.0.0.1," & Environment.GetEnvironmentVariable("NORRELIO_SQL_PORT")
        csb.InitialCatalog = "master"
        csb.UserID = Environment.GetEnvironmentVariable("NORRELIO_SQL_USER")
        csb.Password = Environment.GetEnvironmentVariable("NORRELIO_SQL_PASSWORD")
        Return csb.ConnectionString
    End Function

End Module
