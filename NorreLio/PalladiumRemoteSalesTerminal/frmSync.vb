Imports NorreLio.PalladiumInternetObjects
Imports NorreLio.PalladiumDatabaseObjects
Imports NorreLio.PalladiumGlobalObjects
Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSync
    Inherits System.Windows.Forms.Form

    ' The customers entered or changed on this terminal and not yet published: the company's
    ' copies do not replace them.
    Private Const strUnsyncedCustomers As String = " NOT IN (SELECT strCustName FROM tblCustomers WHERE bitSync = 0)"

    Private cnRemote As SqlConnection
    Private trnLocal As SqlTransaction
    Private trnRemote As SqlTransaction
    ' The status row of the step being run.
    Private intStep As Integer

    ''' <summary>
    ''' Modal and owned by this form, so the sync screen waits until settings close.
    ''' </summary>
    Private Sub ShowSetings()
        Dim dlg As New frmSettings
        dlg.ShowDialog(Me)
    End Sub

    Private Sub frmSync_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer's OK result would close the form as Sync is clicked: it stays open until the
        ' sync has ended and shows how it went.
        OK_Button.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try
            'Settings first
            If mStartup.LoadTerminalSettings() = False Then
                ShowSetings()
                If mStartup.LoadTerminalSettings() = False Then Exit Sub
            End If

            If SyncCompany() Then
                'The company options and currencies may have changed
                mStartup.LoadCompanyOptions()
                MainForm.RefreshAllForms()
            End If
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the steps of the status rows in their order, in one transaction on each side that
    ''' commits at the end. A failure marks its row, shows its text and rolls both back.
    ''' </summary>
    Private Function SyncCompany() As Boolean
        For Each lvwItem As ListViewItem In lvwStatus.Items
            lvwItem.ImageIndex = 2
        Next
        txtErrorMessage.Text = ""
        intStep = 0
        trnLocal = Nothing
        trnRemote = Nothing

        Try
            'Opening Connection to Local Database
            If cn.State <> ConnectionState.Open Then cn.Open()
            trnLocal = cn.BeginTransaction
            StepDone()

            'Opening Connection to Remote Palladium Accounting Database
            cnRemote = New SqlConnection(RemoteConnectionString())
            cnRemote.Open()
            trnRemote = cnRemote.BeginTransaction
            StepDone()

            'Company Information: the terminal keeps none (its company is its own database)
            StepDone()

            'Company Options and optional field names; the terminal reads no linked accounts
            PullTables(False, "tblCoOpts", "tblOptFields")
            StepDone()

            'Departments, Terms, Currency; the terminal reads no tender types
            PullTables(False, "tblDepartments", "tblTerms", "tblCurrency")
            StepDone()

            'Delivery Routes, Credit Note Reasons, Status Types; the terminal reads no discount matrix
            PullTables(False, "tblDeliveryRoutes", "tblCNReasons", "tblStatusTypes")
            StepDone()

            'Tax Authorities and Tax Codes
            PullTables(False, "tblTax", "tblTaxCodes", "tblTaxCodeDefs")
            StepDone()

            'New and changed customers of the company, with their categories
            PullTables(False, "tblCustomerCat")
            PullTables(True, "tblCustomers")
            StepDone()

            'Delivery locations and tax exemptions of the customers
            PullTables(True, "tblCustomerLoc", "tblCustomerEx")
            StepDone()

            'Publishing Customers: marked synced first, so the company's copies are synced too
            Dim lstCustomers As List(Of String) = ReadKeys("SELECT strCustName FROM tblCustomers WHERE bitSync = 0")
            Dim cmSynced As New SqlCommand("UPDATE tblCustomers SET bitSync = 1 WHERE bitSync = 0", cn, trnLocal)
            cmSynced.ExecuteNonQuery()
            PushTables("strCustName", lstCustomers, "tblCustomers", "tblCustomerLoc", "tblCustomerEx")
            StepDone()

            'Publish the recorded documents, then clear them
            Dim lstDocuments As List(Of String) = ReadKeys("SELECT strOrdDocID FROM tblOrderDoc WHERE bitCleared = 0")
            PushTables("strOrdDocID", lstDocuments, "tblOrderDoc", "tblOrderDocDT")
            Dim cmCleared As New SqlCommand("UPDATE tblOrderDoc SET bitCleared = 1 WHERE bitCleared = 0", cn, trnLocal)
            cmCleared.ExecuteNonQuery()
            StepDone()

            'Vendors, Inventory Items, Locations, Pricelists; the terminal reads no journal codes or categories
            PullTables(False, "tblVendors", "tblInv", "tblInvPrice", "tblInvLoc", "tblInvEx", "tblPricelists")
            StepDone()

            'Committing Transactions (Local and Remote)
            trnRemote.Commit()
            trnLocal.Commit()
            StepDone()
            Return True

        Catch ex As Exception
            lvwStatus.Items(intStep).ImageIndex = 0
            txtErrorMessage.Text = ex.Message
            Try
                If Not trnRemote Is Nothing Then trnRemote.Rollback()
            Catch ex2 As Exception
            End Try
            Try
                If Not trnLocal Is Nothing Then trnLocal.Rollback()
            Catch ex2 As Exception
            End Try
            Return False
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
                If Not cnRemote Is Nothing Then cnRemote.Close()
            Catch ex As Exception
            End Try
        End Try
    End Function

    Private Sub StepDone()
        lvwStatus.Items(intStep).ImageIndex = 1
        intStep += 1
        lvwStatus.Refresh()
    End Sub

    ''' <summary>
    ''' The accounting company's database (paldb + company) on the remote server and port of
    ''' tblSettings, with its SQL login.
    ''' </summary>
    Private Function RemoteConnectionString() As String
        Dim csb As New SqlConnectionStringBuilder
        Using drSet As SqlDataReader = New SqlCommand("SELECT strServer, strCalneroCo, strUser, strPassword, intPort FROM tblSettings", cn, trnLocal).ExecuteReader
            drSet.Read()
            Dim dec As New Obberen.Common.clEncryption
            csb.DataSource = CStr(drSet(0)) & "," & CInt(drSet(4))
            csb.InitialCatalog = Obberen.Common.Database.clDBOpts.DatabasePrefix & CStr(drSet(1))
            csb.UserID = dec.uDecryptString(CStr(drSet(2)), "USER_ENCRYPTION_KEY")
            csb.Password = dec.uDecryptString(CStr(drSet(3)), "PASSWORD_ENCRYPTION_KEY")
        End Using
        Return csb.ConnectionString
    End Function

    Private Function ReadKeys(ByVal strSql As String) As List(Of String)
        Dim lstKeys As New List(Of String)
        Using dr As SqlDataReader = New SqlCommand(strSql, cn, trnLocal).ExecuteReader
            Do While dr.Read
                lstKeys.Add(CStr(dr(0)))
            Loop
        End Using
        Return lstKeys
    End Function

    ''' <summary>
    ''' Replaces the terminal's copy of each table with the accounting company's rows. With
    ''' blnKeepUnsynced the rows of customers not yet published stay as the terminal has them.
    ''' </summary>
    Private Sub PullTables(ByVal blnKeepUnsynced As Boolean, ByVal ParamArray strTables() As String)
        For Each strTable As String In strTables
            Dim cmDel As New SqlCommand("DELETE FROM " & strTable & If(blnKeepUnsynced, " WHERE strCustName" & strUnsyncedCustomers, ""), cn, trnLocal)
            cmDel.ExecuteNonQuery()
            CopyRows(strTable, TableColumns(strTable), New SqlCommand("", cnRemote, trnRemote), "", New SqlCommand("", cn, trnLocal), If(blnKeepUnsynced, " WHERE @SQstrCustName" & strUnsyncedCustomers, ""))
        Next
    End Sub

    ''' <summary>
    ''' Writes the terminal's rows of each table under the keys to the accounting company, in
    ''' place of the company's rows under the same keys.
    ''' </summary>
    Private Sub PushTables(ByVal strKeyColumn As String, ByVal lstKeys As List(Of String), ByVal ParamArray strTables() As String)
        For Each strTable As String In strTables
            Dim lstColumns As List(Of String) = TableColumns(strTable)
            For Each strKey As String In lstKeys
                Dim cmDel As New SqlCommand("DELETE FROM " & strTable & " WHERE " & strKeyColumn & " = @SQKey", cnRemote, trnRemote)
                cmDel.Parameters.AddWithValue("@SQKey", strKey)
                cmDel.ExecuteNonQuery()
                Dim cmFrom As New SqlCommand("", cn, trnLocal)
                cmFrom.Parameters.AddWithValue("@SQKey", strKey)
                CopyRows(strTable, lstColumns, cmFrom, " WHERE " & strKeyColumn & " = @SQKey", New SqlCommand("", cnRemote, trnRemote), "")
            Next
        Next
    End Sub

    ''' <summary>
    ''' The columns of the terminal's table, which both sides copy.
    ''' </summary>
    Private Function TableColumns(ByVal strTable As String) As List(Of String)
        Dim lstColumns As New List(Of String)
        Using dr As SqlDataReader = New SqlCommand("SELECT * FROM " & strTable & " WHERE 1 = 0", cn, trnLocal).ExecuteReader
            For i As Integer = 0 To dr.FieldCount - 1
                lstColumns.Add(dr.GetName(i))
            Next
        End Using
        Return lstColumns
    End Function

    ''' <summary>
    ''' Copies the rows that strWhere picks from cmFrom's side to cmTo's, in lstColumns;
    ''' strSkip leaves out the rows it names (a condition on @SQcolumn).
    ''' </summary>
    Private Sub CopyRows(ByVal strTable As String, ByVal lstColumns As List(Of String), ByVal cmFrom As SqlCommand, ByVal strWhere As String, ByVal cmTo As SqlCommand, ByVal strSkip As String)
        cmFrom.CommandText = "SELECT " & String.Join(", ", lstColumns) & " FROM " & strTable & strWhere
        cmTo.CommandText = "INSERT INTO " & strTable & " (" & String.Join(", ", lstColumns) & ") SELECT @SQ" & String.Join(", @SQ", lstColumns) & strSkip
        Using dr As SqlDataReader = cmFrom.ExecuteReader
            Do While dr.Read
                cmTo.Parameters.Clear()
                For i As Integer = 0 To lstColumns.Count - 1
                    ' A NULL is sent with its column's type (SQL Server does not turn nvarchar into varbinary)
                    Dim prm As SqlParameter = cmTo.Parameters.AddWithValue("@SQ" & lstColumns(i), dr(i))
                    If dr.GetFieldType(i) Is GetType(Byte()) Then prm.SqlDbType = SqlDbType.VarBinary
                Next
                cmTo.ExecuteNonQuery()
            Loop
        End Using
    End Sub

End Class

End Namespace
