Imports System.Data.SqlClient
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.PalladiumRemoteSalesTerminal
Imports Xunit

''' <summary>
''' Sync with the accounting company (frmSync as frmMain opens it): the terminal's sample company
''' and the sample accounting company of stubs/SqlServer/AccountingSample.sql.
''' </summary>
Public Class SyncTests

    <Fact>
    Public Sub SyncPublishesCustomerAndOrderAndBringsMasterDataOnce()
        ' Uses the right password from the environment, so the remote login succeeds.
        UseCompanies(Environment.GetEnvironmentVariable("NORRELIO_SQL_PASSWORD"))
        Using frmS As frmSync = RunSync()
            ' Every step of the sync must end with image 1.
            Assert.All(frmS.lvwStatus.Items.Cast(Of ListViewItem), Sub(lvwItem) Assert.Equal(1, lvwItem.ImageIndex))
        End Using
        ' Sent to the accounting company: customer NEW01, still marked for terminal 1, and order
        ' SO000001 with its two lines.
        Assert.Equal(1, Count("paldbSample", "tblCustomers WHERE strCustName = 'NEW01' AND strRSTTerminalSync = '1'"))
        Assert.Equal(1, Count("paldbSample", "tblOrderDoc WHERE strOrdDocID = 'SO000001'"))
        Assert.Equal(2, Count("paldbSample", "tblOrderDocDT WHERE strOrdDocID = 'SO000001'"))
        ' Brought to the terminal: item WBAR-090 and route R3. NEW01 stays on the terminal.
        Assert.Equal(1, Count("palrsSample", "tblInv WHERE strPartNumber = 'WBAR-090'"))
        Assert.Equal(1, Count("palrsSample", "tblDeliveryRoutes WHERE strDelRouteCode = 'R3'"))
        Assert.Equal(1, Count("palrsSample", "tblCustomers WHERE strCustName = 'NEW01'"))

        ' The accounting company has taken them on: a second sync sends neither again.
        Execute("paldbSample", "DELETE FROM tblOrderDoc; DELETE FROM tblOrderDocDT; DELETE FROM tblCustomers WHERE strCustName = 'NEW01'")
        ' After the deletes, a second sync must bring neither the order nor NEW01 back, so what
        ' the first sync sent is not sent again.
        RunSync().Dispose()
        Assert.Equal(0, Count("paldbSample", "tblOrderDoc"))
        Assert.Equal(0, Count("paldbSample", "tblCustomers WHERE strCustName = 'NEW01'"))
    End Sub

    <Fact>
    Public Sub WrongRemotePasswordShowsTheErrorAndCommitsNothing()
        UseCompanies("not the password")
        Using frmS As frmSync = RunSync()
            ' After a failed login the first step shows 1, the second 0 and the third 2, and SQL
            ' Server's login error is shown.
            Assert.Equal(1, frmS.lvwStatus.Items(0).ImageIndex)
            Assert.Equal(0, frmS.lvwStatus.Items(1).ImageIndex)
            Assert.Equal(2, frmS.lvwStatus.Items(2).ImageIndex)
            Assert.Contains("Login failed", frmS.txtErrorMessage.Text)
        End Using
        ' Nothing reaches the accounting company, the terminal's three recorded orders stay
        ' uncleared, and no master data arrives.
        Assert.Equal(0, Count("paldbSample", "tblCustomers WHERE strCustName = 'NEW01'"))
        Assert.Equal(0, Count("paldbSample", "tblOrderDoc"))
        Assert.Equal(3, Count("palrsSample", "tblOrderDoc WHERE bitCleared = 0"))
        Assert.Equal(0, Count("palrsSample", "tblInv WHERE strPartNumber = 'WBAR-090'"))
    End Sub

    ''' <summary>
    ''' The terminal's sample company (its documents recorded, not yet cleared) with a new customer
    ''' of terminal 1, its settings pointing at a fresh sample accounting company with the given
    ''' password, opened as the start opens it (mTestServer.OpenTestCompany).
    ''' </summary>
    Private Sub UseCompanies(ByVal strPassword As String)
        OpenTestCompany(Nothing)
        ' C004 becomes NEW01 with bitSync 0 and terminal 1, a customer the sync has to publish.
        Scalar("UPDATE tblCustomers SET strCustName = 'NEW01', bitSync = 0, strRSTTerminalSync = '1' WHERE strCustName = 'C004'")
        Dim enc As New NorreLio.Obberen.Common.clEncryption
        Using cnCompany As New SqlConnection(PL_CurrentConnectionString)
            cnCompany.Open()
            ' The settings row points at company Sample on the local server. User and password are
            ' stored through uEncryptString with their named keys, so a wrong password is stored
            ' exactly as a right one would be.
            Dim cm As New SqlCommand("INSERT INTO tblSettings VALUES ('127.0.0.1', 'Sample', @SQUser, @SQPassword, @SQPort, 1, 1, '', 0)", cnCompany)
            cm.Parameters.AddWithValue("@SQUser", enc.uEncryptString(Environment.GetEnvironmentVariable("NORRELIO_SQL_USER"), "USER_ENCRYPTION_KEY"))
            cm.Parameters.AddWithValue("@SQPassword", enc.uEncryptString(strPassword, "PASSWORD_ENCRYPTION_KEY"))
            cm.Parameters.AddWithValue("@SQPort", CInt(Environment.GetEnvironmentVariable("NORRELIO_SQL_PORT")))
            cm.ExecuteNonQuery()
        End Using
        Using cnMaster As SqlConnection = OpenConnection()
            ' The script beside the test assembly is split at lines holding only GO. GO is a batch
            ' separator for SQL Server's client tools, and the server does not accept it. Blank
            ' pieces are skipped.
            For Each strBatch As String In Regex.Split(File.ReadAllText(Path.Combine(Path.GetDirectoryName(GetType(SyncTests).Assembly.Location), "AccountingSample.sql")), "^GO\r?$", RegexOptions.Multiline)
                If strBatch.Trim() <> "" Then Call New SqlCommand(strBatch, cnMaster).ExecuteNonQuery()
            Next
        End Using
    End Sub

    Private Function RunSync() As frmSync
        Dim frmS As New frmSync
        frmS.Show()
        ' Assertions read the status right after this click, so the sync has finished within it.
        ' The form is returned undisposed so they can read it.
        frmS.OK_Button.PerformClick()
        Return frmS
    End Function

    ''' <summary>
    ''' strFrom is whatever follows FROM: a table, optionally with a WHERE. The connection opens on
    ''' master and switches to the named database.
    ''' </summary>
    Private Function Count(ByVal strDatabase As String, ByVal strFrom As String) As Integer
        Using cnCount As SqlConnection = OpenConnection()
            cnCount.ChangeDatabase(strDatabase)
            Return CInt(New SqlCommand("SELECT COUNT(*) FROM " & strFrom, cnCount).ExecuteScalar())
        End Using
    End Function

    ''' <summary>
    ''' One command may hold several statements separated by semicolons.
    ''' </summary>
    Private Sub Execute(ByVal strDatabase As String, ByVal strSql As String)
        Using cnExec As SqlConnection = OpenConnection()
            cnExec.ChangeDatabase(strDatabase)
            Call New SqlCommand(strSql, cnExec).ExecuteNonQuery()
        End Using
    End Sub

End Class
