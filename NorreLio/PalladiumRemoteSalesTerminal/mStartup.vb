Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Database
Imports NorreLio.Obberen.Common.Modules.CurrencyFormat

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' The start of the terminal, run before the main form shows: the splash and the background
''' thread, the licence, the local SQL Server, the company and its upgrade, then the session's
''' globals. Every step's screen returns its choice as a DialogResult.
''' </summary>
Module mStartup
    ''' <summary>
    ''' The terminal's stock location (blank for the default one) and processing mode (tblSettings).
    ''' </summary>
    Friend RSTLocation As String = ""
    Friend RSTProcessDocs As mEnums.PL_Processing

    ''' <summary>
    ''' False when the user chose to exit at one of the steps.
    ''' </summary>
    Friend Function StartTerminal() As Boolean
        ErrorDialog = New frmErrorDialog
        Dim frmSplashScreen As New frmSplash
        frmSplashScreen.Show()
        Application.DoEvents()

        'Preload reports, re-check the licence and look for updates in the background
        Dim thrB As New Threading.Thread(AddressOf mThreadB.LoadThreadB)
        thrB.SetApartmentState(Threading.ApartmentState.STA)
        thrB.IsBackground = True
        thrB.Start()

        Try
            If CheckLicence() = False Then Return False
            If ConnectLocalServer() = False Then Return False
            If ChooseCompany() = False Then Return False
            Return LoadSession()
        Catch ex As Exception
            ErrorDialog.Show(ex, frmSplashScreen)
            Return False
        Finally
            frmSplashScreen.Close()
        End Try
    End Function

#Region " Licence "
    Friend Function CheckLicence() As Boolean
        Dim strDiskSerial As String = GetDiskSerial()
        Do
            Try
                If New clProdSet(clProdSet.PalladiumApplication.RST2014).CheckActivationValid(strDiskSerial) Then Return True
            Catch ex As Exception
                'The licence files cannot be made: not licensed
            End Try

            Dim Choice As DialogResult
            Using frmNotReg As New frmSplashNotReg
                Choice = frmNotReg.ShowDialog()
            End Using
            Dim blnGoOn As Boolean? = ActOnLicenceChoice(Choice, strDiskSerial)
            If blnGoOn.HasValue Then Return blnGoOn.Value
        Loop
    End Function

    ''' <summary>
    ''' The choice made on frmSplashNotReg: True goes on (Abort is the demo), False exits (Cancel),
    ''' Nothing checks the licence again after an activation or a failed one.
    ''' </summary>
    Friend Function ActOnLicenceChoice(ByVal Choice As DialogResult, ByVal DiskSerial As String) As Boolean?
        Try
            Select Case Choice
                Case DialogResult.Abort
                    Return True
                Case DialogResult.OK, DialogResult.Retry
                    Using frmReg As New frmSplashReg
                        frmReg.pnlNewReg.Enabled = (Choice = DialogResult.OK)
                        If frmReg.ShowDialog() = DialogResult.OK Then
                            Dim strPassword As String = RegisterFromForm(frmReg, DiskSerial)
                            If Len(strPassword) > 0 Then MessageBox.Show("Registration is complete. Your activation password is: " & strPassword, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End Using
                Case DialogResult.Ignore
                    Using frmTel As New frmSplashTel
                        Dim oProd As New clProdSet(clProdSet.PalladiumApplication.RST2014)
                        frmTel.mskActKey.Text = oProd.GenerateActKey()
                        frmTel.txtHDDSerial.Text = DiskSerial
                        frmTel.txtMachineName.Text = Environment.MachineName
                        If frmTel.ShowDialog() = DialogResult.OK Then ActivateByPhone(frmTel, oProd)
                    End Using
                Case Else
                    Return False
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Registers and activates (or only activates, when the details panel is disabled) with the
    ''' licence web service; returns the activation password it gave.
    ''' </summary>
    Friend Function RegisterFromForm(ByVal frmReg As frmSplashReg, ByVal DiskSerial As String) As String
        frmReg.mskInstallKey.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        Dim oProd As New clProdSet(clProdSet.PalladiumApplication.RST2014)
        Return oProd.uPerformRegistration(Not frmReg.pnlNewReg.Enabled, frmReg.mskInstallKey.Text, DiskSerial, PL_ProductVersion, frmReg.txtActPwd.Text, _
                                          frmReg.txtCoName.Text, frmReg.txtContact.Text, frmReg.txtAddress.Text, frmReg.txtCity.Text, frmReg.txtProv.Text, _
                                          frmReg.txtPostal.Text, frmReg.txtCountry.Text, frmReg.txtPhone.Text, frmReg.txtFax.Text, frmReg.txtEmail.Text)
    End Function

    Friend Sub ActivateByPhone(ByVal frmTel As frmSplashTel, ByVal oProd As clProdSet)
        frmTel.mskActKey.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        frmTel.mskActCode.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        frmTel.mskInstallKey.TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
        oProd.uPerformManual(frmTel.mskActKey.Text, frmTel.mskActCode.Text, frmTel.txtCoName.Text, frmTel.mskInstallKey.Text, frmTel.txtHDDSerial.Text)
    End Sub

    ''' <summary>
    ''' The identity of this machine's system disk that a licence is bound to: the machine id the
    ''' system keeps on it, else the system volume's serial number.
    ''' </summary>
    Friend Function GetDiskSerial() As String
        For Each strFile As String In New String() {"/etc/machine-id", "/var/lib/dbus/machine-id"}
            If IO.File.Exists(strFile) Then Return IO.File.ReadAllText(strFile).Trim()
        Next
        Dim intSerial As UInteger
        GetVolumeInformation(IO.Path.GetPathRoot(Environment.SystemDirectory), Nothing, 0, intSerial, 0, 0, Nothing, 0)
        Return Hex(intSerial)
    End Function

    Private Declare Auto Function GetVolumeInformation Lib "kernel32.dll" (ByVal RootPathName As String, ByVal VolumeNameBuffer As Text.StringBuilder, ByVal VolumeNameSize As Integer, ByRef VolumeSerialNumber As UInteger, ByRef MaximumComponentLength As UInteger, ByRef FileSystemFlags As UInteger, ByVal FileSystemNameBuffer As Text.StringBuilder, ByVal FileSystemNameSize As Integer) As Boolean
#End Region

#Region " Local SQL Server and company "
    Friend Function ConnectLocalServer() As Boolean
        Dim oSet As New clServerSetRST(clServerSetRST.PalladiumApplication.RemoteSalesTerminal)
        If oSet.IsSetup = False Then
            Using frmSR As New frmServerReg
                If frmSR.ShowDialog() <> DialogResult.OK Then Return False
            End Using
            oSet = New clServerSetRST(clServerSetRST.PalladiumApplication.RemoteSalesTerminal)
        End If
        PL_CurrentConnectionString = LocalConnectionString(oSet, "master")
        Return True
    End Function

    ''' <summary>
    ''' The local server is the default instance on this computer, or the named instance.
    ''' </summary>
    Friend Function LocalConnectionString(ByVal oSet As clServerSetRST, ByVal DatabaseName As String) As String
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = "localhost" & If(Len(oSet.InstanceName) > 0, "\" & oSet.InstanceName, "")
        csb.InitialCatalog = DatabaseName
        csb.UserID = oSet.UserName
        csb.Password = oSet.Password
        Return csb.ConnectionString
    End Function

    Friend Function ChooseCompany() As Boolean
        Do
            Dim strDatabase As String = ""
            Using frmCo As New frmSplashCo
                FillCompanyList(frmCo)
                Dim Choice As DialogResult = frmCo.ShowDialog()
                Try
                    Select Case Choice
                        Case DialogResult.OK
                            strDatabase = clDBOpts.DatabasePrefixRST & frmCo.lvwCos.SelectedItems(0).Text
                        Case DialogResult.Yes
                            Dim strName As String = InputBox("Please enter the name of the new company.", Application.ProductName)
                            If Len(strName) > 0 Then strDatabase = RunOnServer(Sub(oDB) oDB.NewDB(strName))
                        Case DialogResult.No
                            Using dlgOpen As New OpenFileDialog
                                dlgOpen.Filter = "Backup files (*.palbk)|*.palbk|All files (*.*)|*.*"
                                If dlgOpen.ShowDialog() = DialogResult.OK Then
                                    Dim strName As String = InputBox("Please enter the name of the restored company.", Application.ProductName)
                                    If Len(strName) > 0 Then RunOnServer(Sub(oDB) oDB.RestoreDBAsNew(dlgOpen.FileName, clDBOpts.DatabasePrefixRST & strName))
                                End If
                            End Using
                        Case DialogResult.Abort
                            strDatabase = RunOnServer(Sub(oDB) oDB.RestoreSampleDB2014())
                        Case DialogResult.Retry
                            ConnectLocalServer()
                        Case Else
                            Return False
                    End Select
                    If Len(strDatabase) > 0 AndAlso OpenCompany(strDatabase) Then Return True
                Catch ex As Exception
                    ErrorDialog.Show(ex, Nothing)
                End Try
            End Using
        Loop
    End Function

    ''' <summary>
    ''' The server's remote sales terminal companies, with their data version. A failure to
    ''' connect shows the no-connection notice with its error.
    ''' </summary>
    Friend Sub FillCompanyList(ByVal frmCo As frmSplashCo)
        Try
            Using cnMaster As New SqlConnection(PL_CurrentConnectionString)
                cnMaster.Open()
                Dim oDB As New clDBOpts(cnMaster, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014)
                Dim lstDatabases As New List(Of String)
                Using dr As SqlDataReader = New SqlCommand("SELECT name FROM sys.databases", cnMaster).ExecuteReader
                    Do While dr.Read
                        If oDB.IsRemoteSalesTerminalDatabase(CStr(dr(0))) Then lstDatabases.Add(CStr(dr(0)))
                    Loop
                End Using
                For Each strDatabase As String In lstDatabases
                    cnMaster.ChangeDatabase(strDatabase)
                    Dim lvwItem As ListViewItem = frmCo.lvwCos.Items.Add(oDB.ReturnCoNameWithoutPrefix(strDatabase), 0)
                    lvwItem.SubItems.Add(CStr(New SqlCommand("SELECT intVersion FROM tblVersion", cnMaster).ExecuteScalar))
                Next
            End Using
            frmCo.lblNoConn.Visible = False
        Catch ex As Exception
            frmCo.ErrorMessage = ex.Message
            frmCo.lblNoConn.Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs a database operation on the local server; returns the database the connection was
    ''' left in (NewDB and the sample script end in the company they create).
    ''' </summary>
    Private Function RunOnServer(ByVal Operation As Action(Of clDBOpts)) As String
        Using cnMaster As New SqlConnection(PL_CurrentConnectionString)
            cnMaster.Open()
            Operation(New clDBOpts(cnMaster, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014))
            Return If(StrComp(cnMaster.Database, "master", CompareMethod.Text) = 0, "", cnMaster.Database)
        End Using
    End Function

    ''' <summary>
    ''' Makes the company's database the session's (cn), upgrading its data first when it is older
    ''' than this program. False when the user went back from the upgrade.
    ''' </summary>
    Friend Function OpenCompany(ByVal DatabaseName As String) As Boolean
        Dim csb As New SqlConnectionStringBuilder(PL_CurrentConnectionString)
        csb.InitialCatalog = DatabaseName
        Dim cnCompany As New SqlConnection(csb.ConnectionString)
        cnCompany.Open()
        Try
            Dim intVersion As Integer = CInt(New SqlCommand("SELECT intVersion FROM tblVersion", cnCompany).ExecuteScalar)
            If intVersion < clDBOpts.DatabaseVersionRST Then
                Using frmUp As New frmDataUpgrade
                    frmUp.lblNumUpReq.Text = CStr(clDBOpts.DatabaseVersionRST - intVersion)
                    frmUp.lblDBCurrent.Text = CStr(intVersion)
                    frmUp.lblDBUp.Text = CStr(clDBOpts.DatabaseVersionRST)
                    frmUp.lblSoftCurrent.Text = PL_ProductVersion
                    frmUp.lblSoftUpgrade.Text = PL_ProductVersion
                    If frmUp.ShowDialog() <> DialogResult.OK Then Return False
                End Using
                Using frmProgress As New frmProgressDialog
                    frmProgress.Show()
                    Application.DoEvents()
                    Dim oDB As New clDBOpts(cnCompany, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014)
                    oDB.UpgradeDB(clDBOpts.DatabaseVersionRST)
                End Using
            End If
        Finally
            cnCompany.Close()
        End Try
        cn = cnCompany
        PL_CurrentConnectionString = csb.ConnectionString
        PL_CurrentCompanyName = New clDBOpts(cn, clDBOpts.PalladiumApplication.RemoteSalesTerminal2014).ReturnCoNameWithoutPrefix(DatabaseName)
        Return True
    End Function
#End Region

#Region " Session "
    ''' <summary>
    ''' The session's globals: the terminal's settings (entered first when there are none), the
    ''' company's options and currency, the user's settings and the dates.
    ''' </summary>
    Friend Function LoadSession() As Boolean
        Do While LoadTerminalSettings() = False
            Using frmSet As New frmSettings
                If frmSet.ShowDialog() <> DialogResult.OK Then Return False
            End Using
        Loop
        LoadCompanyOptions()
        oCurrencyFormat = New clCurrencyFormat
        PL_UserSettings = New clUserSet
        dteSessionDate = Date.Today
        dteCurrentYearEnds = New Date(Date.Today.Year, 12, 31)
        Return True
    End Function

    ''' <summary>
    ''' The company's options and home currency (read again after a sync brings them).
    ''' </summary>
    Friend Sub LoadCompanyOptions()
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Using dr As SqlDataReader = New SqlCommand("SELECT bitMulticurrency, bitDepartments, bitCreditRequests FROM tblCoOpts", cn).ExecuteReader
                If dr.Read Then
                    PL_MulticurrencyEnabled = CBool(dr(0))
                    PL_DepartmentsEnabled = CBool(dr(1))
                    PL_CreditRequestActive = CBool(dr(2))
                End If
            End Using
            PL_HomeCurrencyCode = CStr(New SqlCommand("SELECT ISNULL(MAX(strCurrency),'') FROM tblCurrency WHERE bitHome = 1", cn).ExecuteScalar)
        Finally
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The terminal's number, location and processing mode from tblSettings; False when the
    ''' terminal has no settings yet.
    ''' </summary>
    Friend Function LoadTerminalSettings() As Boolean
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Using dr As SqlDataReader = New SqlCommand("SELECT intTerminalNo, bitUseDefLocation, strLocation, intProcessDocs FROM tblSettings", cn).ExecuteReader
                If dr.Read = False Then Return False
                RSTTerminalNumber = CInt(dr(0))
                RSTLocation = If(CBool(dr(1)) Or dr.IsDBNull(2), "", CStr(dr(2)))
                RSTProcessDocs = CType(CInt(dr(3)), mEnums.PL_Processing)
            End Using
            Return True
        Finally
            cn.Close()
        End Try
    End Function
#End Region

End Module
End Namespace
