Imports Xunit
Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Database
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.PalladiumRemoteSalesTerminal

''' <summary>
''' Connections to the SQL Server stand-in that scripts/test.sh starts for the tests
''' (NORRELIO_SQL_PORT, NORRELIO_SQL_USER, NORRELIO_SQL_PASSWORD), and a company opened as the start
''' opens it.
''' </summary>
Friend Module mTestServer

    Friend Function MasterConnectionString() As String
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = "127.0.0.1," & Environment.GetEnvironmentVariable("NORRELIO_SQL_PORT")
        csb.InitialCatalog = "master"
        csb.UserID = Environment.GetEnvironmentVariable("NORRELIO_SQL_USER")
        csb.Password = Environment.GetEnvironmentVariable("NORRELIO_SQL_PASSWORD")
        Return csb.ConnectionString
    End Function

    Friend Function OpenConnection() As SqlConnection
        Dim cn As New SqlConnection(MasterConnectionString())
        cn.Open()
        Return cn
    End Function

    ''' <summary>
    ''' Makes a new company (the sample company when Name is Nothing) and opens it through the
    ''' start's own mStartup.OpenCompany, with the session globals the main form has.
    ''' Each is made afresh: no pooled connection may keep the one it replaces.
    ''' </summary>
    Friend Sub OpenTestCompany(ByVal Name As String)
        Dim strDatabase As String
        SqlConnection.ClearAllPools()
        Using cnMaster As SqlConnection = OpenConnection()
            Dim oDB As New clDBOpts(cnMaster, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014)
            If Name Is Nothing Then
                oDB.RestoreSampleDB2014()
            Else
                Call New SqlCommand("IF DB_ID(N'palrs" & Name & "') IS NOT NULL DROP DATABASE [palrs" & Name & "]", cnMaster).ExecuteNonQuery()
                oDB.NewDB(Name)
            End If
            strDatabase = cnMaster.Database
        End Using
        PL_CurrentConnectionString = MasterConnectionString()
        ErrorDialog = New frmErrorDialog
        MainForm = New frmMain
        Assert.True(mStartup.OpenCompany(strDatabase))
        mStartup.LoadCompanyOptions()
        RSTTerminalNumber = 7
        PL_UserSettings = New clUserSet
        oCurrencyFormat = New Obberen.Common.Modules.CurrencyFormat.clCurrencyFormat
        dteSessionDate = Date.Today
    End Sub

    ''' <summary>
    ''' One value of the open company.
    ''' </summary>
    Friend Function Scalar(ByVal Sql As String) As Object
        Using cnCompany As New SqlConnection(PL_CurrentConnectionString)
            cnCompany.Open()
            Return New SqlCommand(Sql, cnCompany).ExecuteScalar()
        End Using
    End Function

End Module
