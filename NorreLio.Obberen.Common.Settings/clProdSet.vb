Partial Public Class clProdSet
#Region " Class Code "
    ''' <summary>
    ''' Product this instance serves. The constructor fixes it, and every file path, sale channel,
    ''' activation-code rule and lease rule below is picked from it.
    ''' </summary>
    Private AppSettingFor As PalladiumApplication
    ''' <summary>
    ''' Key for the product file. uEncryptString and uDecryptString in SavePROD and GetPROD use it
    ''' for every field. GetGUID loads it from the product's key file, and CreateGUID replaces it.
    ''' </summary>
    Private AppGUID As String = ""
    ''' <summary>
    ''' Key for the lease file, used by SavePRODLease. It stays blank for products with no lease key
    ''' file, because GetGUIDLease exits early for them.
    ''' </summary>
    Private AppGUIDLease As String = ""
    Private ProductID As String = ""
    Private InstallKey As String = ""
    ''' <summary>
    ''' Disk serial bound to the activation. CheckActivationValid needs it to match the caller's
    ''' DiskSerial exactly, and ComputeProductID hashes it together with InstallKey.
    ''' </summary>
    Private HDDSerial As String = ""
    Private CompanyName As String = ""
    ''' <summary>
    ''' Date of the last successful lease re-activation. CheckActivationValid measures the 35-day
    ''' and minus-7-day thresholds from this date.
    ''' </summary>
    Private LeaseLastCheck As Date
    ''' <summary>
    ''' Lease failures counted by uPerformReActivation. A value above 15 forces or clears
    ''' re-activation. It is set to 999 after a manual activation or a clear, so the next lease
    ''' check is forced.
    ''' </summary>
    Private LeaseErrorCount As Integer
    ''' <summary>
    ''' Used as the encryption key for the date parts that CreateGUID and CreateGUIDLease store in
    ''' the key files.
    ''' </summary>
    Private Const Ownership As String = "Palladium Accounting (c) 2014 NorreLio - All Rights Reserved"
    Private Const Ownership2013 As String = "Palladium Accounting (c) 2013 NorreLio - All Rights Reserved"
    Private Const Ownership2012 As String = "Palladium Accounting (c) 2012 NorreLio - All Rights Reserved"
    Private Const Ownership2011 As String = "Palladium Accounting (c) 2011 NorreLio - All Rights Reserved"
    ''' <summary>
    ''' Product files are XML files under the user's ApplicationData folder, one per product. Names
    ''' ending in L are lease files; the others hold the encrypted registration.
    ''' </summary>
    Private FolderLocation As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\"
    Private IndividualProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\IndProdSet14.xml"
    Private IndividualProdSet2013 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\IndProdSet13.xml"
    Private BusinessProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\BusProdSet14.xml"
    Private EnterpriseProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\EntProdSet14.xml"
    Private RSTProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\RSTProdSet14.xml"
    Private MobiSalesProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\MobiProdSet14.xml"
    Private FolderLocationL As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\"
    Private BusinessProdSetL As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\BusProdSetL14.xml"
    Private EnterpriseProdSetL As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\EntProdSetL14.xml"
    Private MobiSalesProdSetL As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Palladium\MobiProdSetL14.xml"
    ''' <summary>
    ''' Key files are .zr2 files in a second folder under ApplicationData. They hold the GUIDs used
    ''' as AppGUID and AppGUIDLease. The L-prefixed paths are the lease keys and the G-prefixed
    ''' paths are the product keys.
    ''' </summary>
    Private GFolderLocation As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\"
    Private GIndividualProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\BBinary14.zr2"
    Private GIndividualProdSet2013 As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\BBinary13.zr2"
    Private GBusinessProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\PBinary14.zr2"
    Private GEnterpriseProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\EBinary14.zr2"
    Private GRSTProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\RBinary14.zr2"
    Private GMobiSalesProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\MBinary14.zr2"
    Private LFolderLocation As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\"
    Private LBusinessProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\PBinaryL14.zr2"
    Private LEnterpriseProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\EBinaryL14.zr2"
    Private LMobiSalesProdSet As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\PKZipLTE\Windows\EULA\1033\MBinaryL14.zr2"

    ''' <summary>
    ''' Shared helper that does every field encryption and decryption, keyed with AppGUID,
    ''' AppGUIDLease or Ownership.
    ''' </summary>
    Private oEnc As New clEncryption

    ''' <summary>
    ''' Loads the keys before the data that depends on them. GetPROD decrypts with AppGUID, so
    ''' GetGUID must run first. GetGUID throws SoftwareActivationException when no key can be read
    ''' or created, and then construction fails.
    ''' </summary>
    Public Sub New(ByVal PalladApp As PalladiumApplication)
        AppSettingFor = PalladApp
        GetGUID()
        GetGUIDLease()
        ' GetPROD never throws. An unreadable or incomplete product file leaves all four
        ' registration fields blank, which CheckActivationValid treats as an evaluation copy.
        GetPROD()
        GetPRODLease()
    End Sub

    ''' <summary>
    ''' Classifies InstallKey by its first four characters, compared case-insensitively.
    ''' Individual2013 keys use the 5022/5220 pair and every other product uses 6022/6220. For
    ''' example, a key starting "6220" is a lease key and one starting "6022" is not.
    ''' </summary>
    Private Function IsLeaseLicenseType() As Boolean
        Dim sTemp As String = Mid(InstallKey, 1, 4)
        If AppSettingFor = PalladiumApplication.Individual2013 Then
            'Old individual licenses
            If StrComp(sTemp, "5022", vbTextCompare) = 0 Then
                Return False
            ElseIf StrComp(sTemp, "5220", vbTextCompare) = 0 Then
                Return True
            Else
                ' A prefix outside the pair throws, and so does a blank InstallKey.
                ' uPerformReActivation turns this into a full clear of the registration, and
                ' CheckActivationValid turns it into a False result.
                Throw New Exception("Product Key is invalid.")
            End If
        Else
            If StrComp(sTemp, "6022", vbTextCompare) = 0 Then
                Return False
            ElseIf StrComp(sTemp, "6220", vbTextCompare) = 0 Then
                Return True
            Else
                Throw New Exception("Product Key is invalid.")
            End If
        End If
    End Function


    ''' <summary>
    ''' Asks the web service to change the activation password of the current install key. The
    ''' server's error message comes back as a SoftwareActivationException, and no local state is
    ''' changed.
    ''' </summary>
    Public Sub ChangeActPassword(ByVal OldPassword As String, ByVal NewPassword As String)
        ' A blank InstallKey means no registration was loaded or saved, which is the demo case.
        If Len(InstallKey) = 0 Then Throw New SoftwareActivationException("Cannot change activation password on demo versions.")
        Dim oWS As New PalladiumWeb.PalladWeb2014
        Dim oReg As PalladiumWeb.clRegister
        ' Each web call builds its own WebProxy carrying the logged-on user's default credentials.
        Dim oProxy As New System.Net.WebProxy
        oProxy.Credentials = System.Net.CredentialCache.DefaultCredentials()
        oWS.Proxy = oProxy
        oReg = oWS.ChangeActPassword(InstallKey, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, OldPassword, NewPassword)
        If oReg.Success = False Then Throw New SoftwareActivationException(oReg.ErrorMessage)
    End Sub

    ''' <summary>
    ''' Periodic server check of the current activation. Non-lease keys are checked only on Tuesday
    ''' mornings, and their network errors are ignored. Lease keys are checked in several weekly
    ''' windows, or whenever ForceReActivate is set, and their network errors are counted.
    ''' </summary>
    Public Sub uPerformReActivation(ByVal AppVersion As String, ByVal ForceReActivate As Boolean)
        ' An unregistered copy has nothing to re-activate.
        If Len(InstallKey) = 0 Then Exit Sub
        Try
            ' IsLeaseLicenseType throws for an unknown key prefix. That exception reaches the
            ' outer Catch, which wipes the registration.
            If IsLeaseLicenseType() = False Then
                Try
                    ' Now.Hour <= 12 includes the 12:00 to 12:59 hour, so the window runs from
                    ' midnight to 12:59 on Tuesday.
                    If Date.Today.DayOfWeek = DayOfWeek.Tuesday And Now.Hour <= 12 Then
                        Dim oWS As New PalladiumWeb.PalladWeb2014
                        Dim oReg As PalladiumWeb.clRegister
                        Dim oProxy As New System.Net.WebProxy
                        oProxy.Credentials = System.Net.CredentialCache.DefaultCredentials()
                        oWS.Proxy = oProxy
                        oReg = oWS.ReActivation(InstallKey, HDDSerial, ProductID, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, System.Environment.MachineName, System.Environment.OSVersion.VersionString, AppVersion)
                        ' Only an explicit server refusal clears the registration. Any exception,
                        ' such as no network, falls into the empty Catch and leaves the activation
                        ' intact.
                        If oReg.Success = False Then
                            ClearAllRegistrationInfo()
                        End If
                    End If
                Catch ex As Exception
                End Try
            Else
                Try
                    Dim ReActTime As Boolean = False

                    ' Lease windows are Monday from 13:00, Tuesday until 12:59, Wednesday from
                    ' 13:00, Thursday until 12:59, and Saturday until 12:59. Friday and Sunday
                    ' never match unless the check is forced.
                    If Date.Today.DayOfWeek = DayOfWeek.Monday And Now.Hour > 12 Then ReActTime = True
                    If Date.Today.DayOfWeek = DayOfWeek.Tuesday And Now.Hour <= 12 Then ReActTime = True
                    If Date.Today.DayOfWeek = DayOfWeek.Wednesday And Now.Hour > 12 Then ReActTime = True
                    If Date.Today.DayOfWeek = DayOfWeek.Thursday And Now.Hour <= 12 Then ReActTime = True
                    If Date.Today.DayOfWeek = DayOfWeek.Saturday And Now.Hour <= 12 Then ReActTime = True

                    'Re-activate if we are ready!
                    If ReActTime = True Or ForceReActivate = True Then
                        ' This runs in a window or when forced; outside both, the method does
                        ' nothing for lease keys.
                        Dim oWS As New PalladiumWeb.PalladWeb2014
                        Dim oReg As PalladiumWeb.clRegister
                        Dim oProxy As New System.Net.WebProxy
                        oProxy.Credentials = System.Net.CredentialCache.DefaultCredentials()
                        oWS.Proxy = oProxy
                        oReg = oWS.ReActivation(InstallKey, HDDSerial, ProductID, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, System.Environment.MachineName, System.Environment.OSVersion.VersionString, AppVersion)
                        If oReg.Success = False Then
                            'Something wrong! Wipe all activation info...
                            ClearAllRegistrationInfo()
                        Else
                            'Success!!!! Save everything...
                            LeaseLastCheck = Date.Today
                            ' A success resets the lease clock and error count. CreateGUIDLease
                            ' runs before SavePRODLease so that the lease file is rewritten under
                            ' the freshly generated AppGUIDLease.
                            LeaseErrorCount = 0
                            CreateGUIDLease()
                            SavePRODLease()
                        End If
                    End If
                Catch ex As Exception
                    'Some serious exception occurred in the WS
                    Try
                        ' A web service failure is counted rather than punished at once. The 16th
                        ' consecutive failure, which takes the count from 15 to 16, throws into
                        ' the inner Catch and clears everything.
                        LeaseErrorCount += 1
                        If LeaseErrorCount > 15 Then Throw New Exception("Error count exceeded")
                        ' A new lease key is still written so that the incremented error count is
                        ' persisted. If saving fails, the registration is cleared.
                        CreateGUIDLease()
                        SavePRODLease()
                    Catch ex1 As Exception
                        'Fatal error, clear everything...
                        ClearAllRegistrationInfo()
                    End Try
                End Try
            End If
        Catch ex As Exception
            'Fatal error, clear everything...
            ClearAllRegistrationInfo()
        End Try
    End Sub

    ''' <summary>
    ''' Requires local administrator rights. It then releases the activation on the server, after
    ''' wiping the local registration.
    ''' </summary>
    Public Sub PerformDeActivation(ByVal AppVersion As String)
        Try
            'user has to be an Administrator
            If IsWindowsAdministrator() = False Then Throw New SoftwareActivationException("You must have administrator rights on the local machine to perform this function. Please ask your network administrator for assistance.")

            Dim oWS As PalladiumWeb.PalladWeb2014
            Dim oReg As PalladiumWeb.clRegister

            ' Copies are taken because ClearAllRegistrationInfo below blanks the fields that the
            ' DeActivation call still has to send.
            Dim oldProdID As String = ProductID
            Dim oldInstallKey As String = InstallKey
            Dim oldHDDSerial As String = HDDSerial
            Dim ds As DataSet

            oWS = New PalladiumWeb.PalladWeb2014
            Dim oProxy As New System.Net.WebProxy
            oProxy.Credentials = System.Net.CredentialCache.DefaultCredentials()
            oWS.Proxy = oProxy
            ds = oWS.FindAccountants()

            ' The local wipe happens before the server call. A server refusal or a network
            ' exception therefore still leaves this machine unregistered, and the caller then gets
            ' the exception.
            ClearAllRegistrationInfo()
            oReg = oWS.DeActivation(oldInstallKey, oldHDDSerial, oldProdID, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, System.Environment.MachineName, System.Environment.OSVersion.VersionString, AppVersion)

            If oReg.Success = False Then Throw New SoftwareActivationException(oReg.ErrorMessage)
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Resets the registration to the evaluation state and persists it. The four fields are
    ''' blanked, the lease error count is set to 999 so any later lease check forces re-activation,
    ''' and new product and lease keys are created.
    ''' </summary>
    Private Sub ClearAllRegistrationInfo()
        Try
            ProductID = ""
            InstallKey = ""
            HDDSerial = ""
            CompanyName = ""
            LeaseLastCheck = Date.Today
            LeaseErrorCount = 999
            ' Both saves run under the current keys. The following CreateGUID and CreateGUIDLease
            ' calls then replace those keys in memory and in the key files.
            SavePROD()
            SavePRODLease()
            CreateGUID()
            CreateGUIDLease()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Offline activation from an activation key and code pair. TestActivationCode must accept the
    ''' pair; after that, the supplied install key and disk serial are stored as if the server had
    ''' approved them.
    ''' </summary>
    Public Sub uPerformManual(ByVal ActKey As String, ByVal ActCode As String, ByVal sCompanyName As String, ByVal sInstallKey As String, ByVal sHDDSerial As String)
        Try
            'user has to be an Administrator
            If IsWindowsAdministrator() = False Then Throw New SoftwareActivationException("You must have administrator rights on the local machine to perform this function. Please ask your network administrator for assistance.")

            'test the activation code
            If TestActivationCode(ActKey, ActCode) = False Then Throw New SoftwareActivationException("Activation Code is invalid.")

            ' ProductID is derived from these two fields, so they must be assigned before
            ' ComputeProductID runs.
            InstallKey = sInstallKey
            HDDSerial = sHDDSerial
            ProductID = ComputeProductID()
            CompanyName = sCompanyName
            SavePROD()
            LeaseLastCheck = Date.Today
            ' A count of 999 means the first CheckActivationValid of a lease key sees more than 15
            ' errors. It then forces an online re-activation. Non-lease keys skip that branch
            ' entirely.
            LeaseErrorCount = 999
            SavePRODLease()
        Catch ex As Exception
            ' Any failure, including a rejected code or a failing save, blanks the in-memory
            ' fields and rethrows as SoftwareActivationException with the original message. A file
            ' written before the failure is left as written.
            ProductID = ""
            InstallKey = ""
            HDDSerial = ""
            CompanyName = ""
            Throw New SoftwareActivationException(ex.Message)
        End Try
    End Sub

#Region " Activation "
    ''' <summary>
    ''' Online activation that requires local administrator rights. With ActivateOnly set, an
    ''' already registered key is bound to this machine with ActPwd. Otherwise the customer details
    ''' are registered, using the previous-release key when Release2013 is set. It returns the
    ''' server password on the register path and an empty string on the ActivateOnly path.
    ''' </summary>
    Public Function uPerformRegistration(ByVal ActivateOnly As Boolean, ByVal strInstallKey As String, ByVal strHDDSerial As String, ByVal AppVersion As String, _
                                         Optional ByVal ActPwd As String = "", Optional ByVal sCompanyName As String = "", Optional ByVal Contact As String = "", Optional ByVal Address As String = "", Optional ByVal City As String = "", _
                                         Optional ByVal Province As String = "", Optional ByVal Postal As String = "", Optional ByVal Country As String = "", Optional ByVal Phone As String = "", Optional ByVal Fax As String = "", _
                                         Optional ByVal Email As String = "", Optional ByVal Release2013 As Boolean = False, Optional ByVal strInstallKey2013 As String = "", Optional ByVal SEDAClient As Boolean = False, _
                                         Optional ByVal MajorDivision As String = "", Optional ByVal MajorGroup As String = "") As String
        Try
            'user has to be an Administrator
            If IsWindowsAdministrator() = False Then Throw New SoftwareActivationException("You must have administrator rights on the local machine to perform this function. Please ask your network administrator for assistance.")

            Dim sPassword As String = ""
            InstallKey = strInstallKey
            HDDSerial = strHDDSerial
            ' ProductID is derived before the call because the server receives it alongside the
            ' raw key and serial.
            ProductID = ComputeProductID()

            ' Sale channel codes sent to the server. They match the enum values except for
            ' Enterprise2014, which sends 2 while its enum value is 3.
            Dim SaleChannelID As Integer
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    SaleChannelID = 1
                Case PalladiumApplication.Enterprise2014
                    SaleChannelID = 2
                Case PalladiumApplication.Business2014
                    SaleChannelID = 0
                Case PalladiumApplication.RST2014
                    SaleChannelID = 4
                Case PalladiumApplication.MobiSales2014
                    SaleChannelID = 7
                Case Else
                    ' Individual2013 falls here, so that product cannot be activated online
                    ' through this method.
                    Throw New SoftwareActivationException("Product is unknown")
            End Select

            Dim oWS As New PalladiumWeb.PalladWeb2014
            Dim oProxy As New System.Net.WebProxy
            oProxy.Credentials = System.Net.CredentialCache.DefaultCredentials()
            oWS.Proxy = oProxy

            If ActivateOnly = True Then
                'Handle registration for a successful private license
                Dim oReg As PalladiumWeb.clRegister = oWS.ActivateOnly(strInstallKey, strHDDSerial, ProductID, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, System.Environment.MachineName, System.Environment.OSVersion.VersionString, AppVersion, ActPwd, SaleChannelID)
                If oReg.Success = False Then
                    Throw New SoftwareActivationException(oReg.ErrorMessage)
                Else
                    ' Only the company name comes back on this path, and sPassword stays empty.
                    CompanyName = oReg.CompanyName
                End If
            Else
                'Handle registration for a successful public license
                Dim oReg2 As PalladiumWeb.clRegister
                ' With Release2013 set, the server receives strInstallKey2013 alongside the new
                ' key. SEDAClient, MajorDivision and MajorGroup are sent only when Release2013 is
                ' not set.
                If Release2013 = True Then
                    'App released in 2014 - release connect2013
                    oReg2 = oWS.RegisterUsingPrevRelease(strInstallKey2013, strInstallKey, strHDDSerial, ProductID, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, sCompanyName, Contact, Address, City, _
                         Province, Postal, Country, Phone, Fax, Email, System.Environment.MachineName, System.Environment.OSVersion.VersionString, AppVersion, SaleChannelID)
                Else
                    'App released in 2014 - release connect2014
                    oReg2 = oWS.Register(strInstallKey, strHDDSerial, ProductID, mPalladWeb.PalladVal, mPalladWeb.PalladVal2, sCompanyName, Contact, Address, City, _
                         Province, Postal, Country, Phone, Fax, Email, System.Environment.MachineName, System.Environment.OSVersion.VersionString, _
                         AppVersion, SaleChannelID, SEDAClient, MajorDivision, MajorGroup)
                End If
                If oReg2.Success = False Then
                    Throw New SoftwareActivationException(oReg2.ErrorMessage)
                Else
                    CompanyName = oReg2.CompanyName
                    sPassword = oReg2.Password
                End If
            End If

            ' Persisting happens only after the server reports success. A fresh registration
            ' starts its lease clock today with zero errors.
            SavePROD()
            LeaseLastCheck = Date.Today
            LeaseErrorCount = 0
            SavePRODLease()

            Return sPassword
        Catch ex As Exception
            ' On any failure the in-memory registration is blanked, but nothing is written. Files
            ' from an earlier activation stay as they were until the next save.
            ProductID = ""
            InstallKey = ""
            HDDSerial = ""
            CompanyName = ""
            Throw New SoftwareActivationException(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Decides whether this copy runs as registered. On success it publishes the company name and
    ''' the grouped install key to PL_RegisteredCompanyName and PL_InstallKey. On any failure or
    ''' exception it publishes the evaluation values instead. A lease key whose check has expired is
    ''' re-activated first, and then the whole test is repeated.
    ''' </summary>
    Public Function CheckActivationValid(ByVal DiskSerial As String) As Boolean
        Try
909:
            ' An empty ProductID means GetPROD found no complete registration, or a clear
            ' happened. That is the evaluation case.
            If Len(ProductID) > 0 Then
                'Compare HDD Serial with current serial
                If StrComp(HDDSerial, DiskSerial, vbBinaryCompare) <> 0 Then Throw New SoftwareActivationException("HDD Serial does not match")

                'OK HDD serial matches the activation code
                Dim strConc As String = DiskSerial & InstallKey
                ' Hashes DiskSerial followed by InstallKey with SHA-384 through clHash, the same
                ' concatenation order that ComputeProductID uses.
                Dim oSecure As New clHash
                Dim computedHash As String = oSecure.Compute(strConc, clHash.GenOp.ghdoSHA384)
                If StrComp(computedHash, ComputeProductID, vbBinaryCompare) = 0 Then
                    If IsLeaseLicenseType() = True Then
                        ' For example, with LeaseLastCheck on 1 January and today on 6 February,
                        ' DateDiff gives 36, which is over 35, so re-activation is forced.
                        If DateDiff(DateInterval.Day, LeaseLastCheck, Date.Today) > 35 Then
                            'If we have reached our threshold, then we have failed to connect at some point
                            'Call the reactivation function and force the check
                            uPerformReActivation("LeaseExpired", True)
                            ' Jumping back to label 909 repeats every check after the forced
                            ' re-activation. A success resets the date and count, so the next pass
                            ' succeeds. A refusal clears ProductID, so the next pass returns
                            ' False. A network failure raises the error count each pass until it
                            ' passes 15 and the clear ends the loop.
                            GoTo 909
                        ElseIf DateDiff(DateInterval.Day, LeaseLastCheck, Date.Today) < -7 Then
                            'Clock has probably been tweaked (last activation is more than 7 days in the future...)
                            uPerformReActivation("LeaseExpired", True)
                            GoTo 909
                        Else
                            ' A count above 15 remains after a manual activation, which sets 999,
                            ' or after repeated failures, so an online check is forced even when
                            ' the date is recent.
                            If LeaseErrorCount > 15 Then
                                'Too many errors... force activation
                                uPerformReActivation("LeaseExpired", True)
                                GoTo 909
                            Else
                                'OK! We are set!
                            End If
                        End If
                    Else
                        'OK! We are set!
                    End If
                    ' Both results are shared with code outside this class.
                    PL_RegisteredCompanyName = CompanyName
                    ' Splits the key into five groups of five characters, so
                    ' "ABCDEFGHIJKLMNOPQRSTUVWXY" becomes "ABCDE-FGHIJ-KLMNO-PQRST-UVWXY". Mid
                    ' returns "" past the end, so a shorter key leaves empty groups between the
                    ' dashes.
                    PL_InstallKey = Mid(InstallKey, 1, 5) & "-" & Mid(InstallKey, 6, 5) & "-" & Mid(InstallKey, 11, 5) & "-" & Mid(InstallKey, 16, 5) & "-" & Mid(InstallKey, 21, 5)
                    Return True
                Else
                    'FAILURE Return false
                    PL_RegisteredCompanyName = "Evaluation Version"
                    PL_InstallKey = ""
                    Return False
                End If
            Else
                'FAILURE Return false
                PL_RegisteredCompanyName = "Evaluation Version"
                PL_InstallKey = ""
                Return False
            End If
        Catch ex As Exception
            ' This path is reached by a disk serial mismatch and by any exception raised along the
            ' way, including from the re-activation.
            PL_RegisteredCompanyName = "Evaluation Version"
            PL_InstallKey = ""
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Derives the product ID as a SHA-384 hash, through clHash, of HDDSerial followed by
    ''' InstallKey. The result is empty when either part is blank or when hashing throws.
    ''' </summary>
    Private Function ComputeProductID() As String
        Try
            If Len(Me.InstallKey) = 0 Then Return ""
            If Len(Me.HDDSerial) = 0 Then Return ""
            Dim strConc As String = HDDSerial & InstallKey
            Dim oSecure As New clHash
            Dim sTemp As String = oSecure.Compute(strConc, clHash.GenOp.ghdoSHA384)
            Return sTemp
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Loads the registration from the product's XML file, decrypting each field with AppGUID. Only
    ''' the first row is used. All four fields must come back non-blank; otherwise all four are
    ''' cleared, so a partial registration is never kept.
    ''' </summary>
    Private Sub GetPROD()
        Try
            Dim ProdToTest As String = ""
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    ProdToTest = IndividualProdSet
                Case PalladiumApplication.Business2014
                    ProdToTest = BusinessProdSet
                Case PalladiumApplication.Enterprise2014
                    ProdToTest = EnterpriseProdSet
                Case PalladiumApplication.RST2014
                    ProdToTest = RSTProdSet
                Case PalladiumApplication.MobiSales2014
                    ProdToTest = MobiSalesProdSet
                Case PalladiumApplication.Individual2013
                    ProdToTest = IndividualProdSet2013
            End Select
            ' The Select covers every enum member. If the path stayed empty, FileInfo would throw
            ' and the Catch would clear the fields.
            Dim xmlFile As New System.IO.FileInfo(ProdToTest)
            If xmlFile.Exists = True Then
                Dim ds As New dsProdSet
                ds.ReadXml(ProdToTest, XmlReadMode.IgnoreSchema)
                If ds.tblProdSet.Rows.Count > 0 Then
                    Dim dr As dsProdSet.tblProdSetRow = ds.tblProdSet.Rows(0)
                    ' Null columns keep the current field values, which start blank. The blank
                    ' checks below then reject the record.
                    If dr.IsProdIDNull = False Then ProductID = oEnc.uDecryptString(dr.ProdID, AppGUID)
                    If dr.IsInstallKeyNull = False Then InstallKey = oEnc.uDecryptString(dr.InstallKey, AppGUID)
                    If dr.IsHDDSerialNull = False Then HDDSerial = oEnc.uDecryptString(dr.HDDSerial, AppGUID)
                    If dr.IsCompanyNull = False Then CompanyName = oEnc.uDecryptString(dr.Company, AppGUID)

                    ' Throwing here only reaches the local Catch, which blanks all four fields. A
                    ' bad or partly decrypted file therefore yields the evaluation state rather
                    ' than an error.
                    If Len(ProductID) = 0 Then Throw New SoftwareActivationException("Product ID is blank.")
                    If Len(InstallKey) = 0 Then Throw New SoftwareActivationException("Install Key is blank.")
                    If Len(HDDSerial) = 0 Then Throw New SoftwareActivationException("HDD Serial is blank.")
                    If Len(CompanyName) = 0 Then Throw New SoftwareActivationException("Company Name is blank.")
                Else
                    ProductID = ""
                    InstallKey = ""
                    HDDSerial = ""
                    CompanyName = ""
                End If
            Else
                ProductID = ""
                InstallKey = ""
                HDDSerial = ""
                CompanyName = ""
            End If
        Catch ex As Exception
            ProductID = ""
            InstallKey = ""
            HDDSerial = ""
            CompanyName = ""
        End Try
    End Sub
    ''' <summary>
    ''' Writes the registration to the product's XML file as a single row, each field encrypted with
    ''' AppGUID. A field that fails to encrypt is stored as an empty string. Any failure in the
    ''' folder or file write becomes "This application cannot be licensed."
    ''' </summary>
    Private Sub SavePROD()
        Try
            Dim ds As New dsProdSet
            Dim ndr As dsProdSet.tblProdSetRow = ds.tblProdSet.NewtblProdSetRow

            Try
                ndr.ProdID = oEnc.uEncryptString(ProductID, AppGUID)
            Catch ex As Exception
                ndr.ProdID = ""
            End Try
            Try
                ndr.InstallKey = oEnc.uEncryptString(InstallKey, AppGUID)
            Catch ex As Exception
                ndr.InstallKey = ""
            End Try
            Try
                ndr.HDDSerial = oEnc.uEncryptString(HDDSerial, AppGUID)
            Catch ex As Exception
                ndr.HDDSerial = ""
            End Try
            Try
                ndr.Company = oEnc.uEncryptString(CompanyName, AppGUID)
            Catch ex As Exception
                ndr.Company = ""
            End Try
            ' The dataset is fresh, so the file always holds exactly this one row, replacing what
            ' was there.
            ds.tblProdSet.AddtblProdSetRow(ndr)

            If System.IO.Directory.Exists(FolderLocation) = False Then System.IO.Directory.CreateDirectory(FolderLocation)
            Dim ProdToWrite As String = ""
            ' Individual2013 has no case here, so ProdToWrite stays empty and WriteXml fails,
            ' which ends in the SoftwareActivationException below.
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    ProdToWrite = IndividualProdSet
                Case PalladiumApplication.Business2014
                    ProdToWrite = BusinessProdSet
                Case PalladiumApplication.Enterprise2014
                    ProdToWrite = EnterpriseProdSet
                Case PalladiumApplication.RST2014
                    ProdToWrite = RSTProdSet
                Case PalladiumApplication.MobiSales2014
                    ProdToWrite = MobiSalesProdSet
            End Select
            ds.WriteXml(ProdToWrite, XmlWriteMode.IgnoreSchema)
        Catch ex As Exception
            Throw New SoftwareActivationException("This application cannot be licensed.")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the lease state to the product's lease XML file. Set1 holds the encrypted yyyyMMdd
    ''' date, Set2 to Set4 hold hashes of that date, Set5 holds the encrypted error count, and Set6
    ''' to Set8 hold hashes of the count. ProdID is encrypted with AppGUIDLease.
    ''' </summary>
    Private Sub SavePRODLease()
        Try
            Dim ds As New dsProdSetL
            Dim ndr As dsProdSetL.tblProdSetLRow = ds.tblProdSetL.NewtblProdSetLRow

            Try
                ndr.ProdID = oEnc.uEncryptString(ProductID, AppGUIDLease)
            Catch ex As Exception
                ndr.ProdID = ""
            End Try

            ' For example, a LeaseLastCheck of 6 February 2015 becomes "20150206".
            Dim LeaseLastCheckString As String = Format(LeaseLastCheck, "yyyyMMdd")
            Try
                ndr.Set1 = oEnc.uEncryptString(LeaseLastCheckString, AppGUIDLease)
            Catch ex As Exception
                ndr.Set1 = ""
            End Try
            Dim oSecure As New clHash
            ' Chained SHA-512 hashes are computed over the plain text. The first is H(s), the
            ' second H(s & first), and the third H(s & second), so every later hash depends on the
            ' one before it.
            Dim Lease1Hash As String = oSecure.Compute(LeaseLastCheckString, clHash.GenOp.ghdoSHA512)
            Dim Lease2Hash As String = oSecure.Compute(LeaseLastCheckString & Lease1Hash, clHash.GenOp.ghdoSHA512)
            Dim Lease3Hash As String = oSecure.Compute(LeaseLastCheckString & Lease2Hash, clHash.GenOp.ghdoSHA512)
            Try
                ndr.Set2 = Lease1Hash
            Catch ex As Exception
                ndr.Set2 = ""
            End Try
            Try
                ndr.Set3 = Lease2Hash
            Catch ex As Exception
                ndr.Set3 = ""
            End Try
            Try
                ndr.Set4 = Lease3Hash
            Catch ex As Exception
                ndr.Set4 = ""
            End Try

            ' The count is stored as plain decimal text, so 999 becomes "999" before encryption
            ' and hashing.
            Dim LeaseErrorCountString As String = CStr(LeaseErrorCount)
            Try
                ndr.Set5 = oEnc.uEncryptString(LeaseErrorCountString, AppGUIDLease)
            Catch ex As Exception
                ndr.Set5 = ""
            End Try
            Dim Lease1Hash2 As String = oSecure.Compute(LeaseErrorCountString, clHash.GenOp.ghdoSHA512)
            Dim Lease2Hash2 As String = oSecure.Compute(LeaseErrorCountString & Lease1Hash2, clHash.GenOp.ghdoSHA512)
            Dim Lease3Hash2 As String = oSecure.Compute(LeaseErrorCountString & Lease2Hash2, clHash.GenOp.ghdoSHA512)
            Try
                ndr.Set6 = Lease1Hash2
            Catch ex As Exception
                ndr.Set6 = ""
            End Try
            Try
                ndr.Set7 = Lease2Hash2
            Catch ex As Exception
                ndr.Set7 = ""
            End Try
            Try
                ndr.Set8 = Lease3Hash2
            Catch ex As Exception
                ndr.Set8 = ""
            End Try

            ds.tblProdSetL.AddtblProdSetLRow(ndr)

            ' The folder is created before the product check, so it can exist even when nothing is
            ' written.
            If System.IO.Directory.Exists(FolderLocationL) = False Then System.IO.Directory.CreateDirectory(FolderLocationL)
            Dim ProdToWrite As String = ""
            ' Only Business2014, Enterprise2014 and MobiSales2014 write a lease file. For every
            ' other product the row is built and discarded without error.
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    'Lease versions are disabled for Home Use - too confusing for the user...
                    Exit Sub
                Case PalladiumApplication.Business2014
                    ProdToWrite = BusinessProdSetL
                Case PalladiumApplication.Enterprise2014
                    ProdToWrite = EnterpriseProdSetL
                Case PalladiumApplication.MobiSales2014
                    ProdToWrite = MobiSalesProdSetL
                Case Else
                    Exit Sub
            End Select
            ds.WriteXml(ProdToWrite, XmlWriteMode.IgnoreSchema)
        Catch ex As Exception
            Throw New SoftwareActivationException("This application cannot be licensed.")
        End Try
    End Sub

    ''' <summary>
    ''' Loads AppGUID from the product's key file, using the GUID column of its first row. An
    ''' unreadable file, an empty table or a blank GUID all fall through to Err_Undefined, where a
    ''' new key is created. The method throws if AppGUID is still blank at the end.
    ''' </summary>
    Private Sub GetGUID()
        Try
            Dim ProdToTest As String = ""
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    ProdToTest = GIndividualProdSet
                Case PalladiumApplication.Business2014
                    ProdToTest = GBusinessProdSet
                Case PalladiumApplication.Enterprise2014
                    ProdToTest = GEnterpriseProdSet
                Case PalladiumApplication.RST2014
                    ProdToTest = GRSTProdSet
                Case PalladiumApplication.MobiSales2014
                    ProdToTest = GMobiSalesProdSet
                Case PalladiumApplication.Individual2013
                    ProdToTest = GIndividualProdSet2013
            End Select

            Dim xmlFile As New System.IO.FileInfo(ProdToTest)
            If xmlFile.Exists = True Then
                Dim strTemp As String = ""
                Dim ds As New dsGProdSet
                Try
                    ds.ReadXml(ProdToTest, XmlReadMode.IgnoreSchema)
                Catch ex As Exception
                    GoTo Err_Undefined
                End Try

                ' Both ReadXml failures and empty data end at Err_Undefined, because strTemp stays
                ' blank.
                If ds.tblGProdSet.Rows.Count > 0 Then
                    Dim dr As dsGProdSet.tblGProdSetRow
                    dr = ds.tblGProdSet.Rows(0)
                    If dr.IsGUIDNull = False Then
                        strTemp = dr.GUID
                    End If
                End If

                If Len(strTemp) <> 0 Then
                    AppGUID = strTemp
                    GoTo Check_GUID
                End If
            End If
' Reached when no usable key was found, either by falling through or by the GoTo.
Err_Undefined:
500:
            ' For Individual2013 no key is created and no error is raised. AppGUID keeps its
            ' initial value, and GetPROD then tries to decrypt with it.
            If AppSettingFor = PalladiumApplication.Individual2013 Then
                Exit Sub
            End If

            ' CreateGUID writes a new key file and sets AppGUID. Any existing product file was
            ' encrypted under a different key, so GetPROD will not recover it.
            CreateGUID()
Check_GUID:
            ' Reached both after a successful read and after CreateGUID, so either path is checked
            ' once.
            If Len(AppGUID) = 0 Then Throw New SoftwareActivationException("This application cannot be licensed.")
        Catch ex As Exception
            Throw New SoftwareActivationException("This application cannot be licensed.")
        End Try
    End Sub
    ''' <summary>
    ''' Generates a new random GUID as AppGUID and saves it as the single row of the product's key
    ''' file. The row also holds the creation moment, with year, month, day, hour, minute and second
    ''' each encrypted with the Ownership constant into Set1 to Set6.
    ''' </summary>
    Private Sub CreateGUID()
        Try
            'generate guid
            Dim strGuid As String
            ' The GUID's string form itself becomes the encryption key for the product file.
            strGuid = System.Guid.NewGuid.ToString

            'create structure
            Dim ds As New dsGProdSet
            Dim ndr As dsGProdSet.tblGProdSetRow = ds.tblGProdSet.NewtblGProdSetRow()
            ndr.GUID = strGuid

            ' One timestamp is captured, so the stored parts and the file times set below all
            ' agree to the second.
            Dim CurrentDate As Date = Now
            Try
                ndr.Set1 = oEnc.uEncryptString(CurrentDate.Year.ToString, Ownership)
            Catch ex As Exception
                ndr.Set1 = ""
            End Try
            Try
                ndr.Set2 = oEnc.uEncryptString(CurrentDate.Month.ToString, Ownership)
            Catch ex As Exception
                ndr.Set2 = ""
            End Try
            Try
                ndr.Set3 = oEnc.uEncryptString(CurrentDate.Day.ToString, Ownership)
            Catch ex As Exception
                ndr.Set3 = ""
            End Try
            Try
                ndr.Set4 = oEnc.uEncryptString(CurrentDate.Hour.ToString, Ownership)
            Catch ex As Exception
                ndr.Set4 = ""
            End Try
            Try
                ndr.Set5 = oEnc.uEncryptString(CurrentDate.Minute.ToString, Ownership)
            Catch ex As Exception
                ndr.Set5 = ""
            End Try
            Try
                ndr.Set6 = oEnc.uEncryptString(CurrentDate.Second.ToString, Ownership)
            Catch ex As Exception
                ndr.Set6 = ""
            End Try
            ds.tblGProdSet.AddtblGProdSetRow(ndr)

            If System.IO.Directory.Exists(GFolderLocation) = False Then System.IO.Directory.CreateDirectory(GFolderLocation)
            Dim ProdToWrite As String = ""
            ' Individual2013 has no case here, so writing fails and the call throws. GetGUID
            ' avoids calling this for that product.
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    ProdToWrite = GIndividualProdSet
                Case PalladiumApplication.Business2014
                    ProdToWrite = GBusinessProdSet
                Case PalladiumApplication.Enterprise2014
                    ProdToWrite = GEnterpriseProdSet
                Case PalladiumApplication.RST2014
                    ProdToWrite = GRSTProdSet
                Case PalladiumApplication.MobiSales2014
                    ProdToWrite = GMobiSalesProdSet
            End Select
            ds.WriteXml(ProdToWrite, XmlWriteMode.IgnoreSchema)

            'Change time config to current time - obfuscate...
            System.IO.File.SetCreationTime(ProdToWrite, CurrentDate)
            ' Creation, access and write times are all set to the CurrentDate that is stored
            ' inside the file.
            System.IO.File.SetLastAccessTime(ProdToWrite, CurrentDate)
            System.IO.File.SetLastWriteTime(ProdToWrite, CurrentDate)

            ' AppGUID changes only after the file is written, so a failure leaves the previous key
            ' in memory.
            AppGUID = strGuid
        Catch ex As Exception
            Throw New SoftwareActivationException("This application cannot be licensed.")
        End Try
    End Sub

    ''' <summary>
    ''' Lease counterpart of GetGUID. For Business2014, Enterprise2014 and MobiSales2014 it loads or
    ''' creates AppGUIDLease from the lease key file. Every other product exits at once with
    ''' AppGUIDLease left blank.
    ''' </summary>
    Private Sub GetGUIDLease()
        Try
            Dim GProdToTest As String = ""
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    'Lease versions are disabled for Home Use - too confusing for the user...
                    Exit Sub
                Case PalladiumApplication.Business2014
                    GProdToTest = LBusinessProdSet
                Case PalladiumApplication.Enterprise2014
                    GProdToTest = LEnterpriseProdSet
                Case PalladiumApplication.MobiSales2014
                    GProdToTest = LMobiSalesProdSet
                Case Else
                    Exit Sub
            End Select

            Dim xmlFile As New System.IO.FileInfo(GProdToTest)
            ' As in GetGUID, a read failure, an empty table or a blank GUID all lead to
            ' Err_Undefined and a new key.
            If xmlFile.Exists = True Then
                Dim strTemp As String = ""
                Dim ds As New dsGProdSet
                Try
                    ds.ReadXml(GProdToTest, XmlReadMode.IgnoreSchema)
                Catch ex As Exception
                    GoTo Err_Undefined
                End Try

                If ds.tblGProdSet.Rows.Count > 0 Then
                    Dim dr As dsGProdSet.tblGProdSetRow
                    dr = ds.tblGProdSet.Rows(0)
                    If dr.IsGUIDNull = False Then
                        strTemp = dr.GUID
                    End If
                End If

                If Len(strTemp) <> 0 Then
                    AppGUIDLease = strTemp
                    GoTo Check_GUID
                End If
            End If
' For the three lease products there is no exception here, so a missing key is always recreated.
Err_Undefined:
600:
            CreateGUIDLease()
Check_GUID:
            If Len(AppGUIDLease) = 0 Then Throw New SoftwareActivationException("This application cannot be licensed.")
        Catch ex As Exception
            Throw New SoftwareActivationException("This application cannot be licensed.")
        End Try
    End Sub
    ''' <summary>
    ''' Lease counterpart of CreateGUID, with the same row layout and timestamping, written to the
    ''' lease key folder.
    ''' </summary>
    Private Sub CreateGUIDLease()
        Try
            'generate guid
            Dim strGuid As String
            strGuid = System.Guid.NewGuid.ToString

            'create structure
            Dim ds As New dsGProdSet
            Dim ndr As dsGProdSet.tblGProdSetRow = ds.tblGProdSet.NewtblGProdSetRow()
            ndr.GUID = strGuid

            Dim CurrentDate As Date = Now
            Try
                ndr.Set1 = oEnc.uEncryptString(CurrentDate.Year.ToString, Ownership)
            Catch ex As Exception
                ndr.Set1 = ""
            End Try
            Try
                ndr.Set2 = oEnc.uEncryptString(CurrentDate.Month.ToString, Ownership)
            Catch ex As Exception
                ndr.Set2 = ""
            End Try
            Try
                ndr.Set3 = oEnc.uEncryptString(CurrentDate.Day.ToString, Ownership)
            Catch ex As Exception
                ndr.Set3 = ""
            End Try
            Try
                ndr.Set4 = oEnc.uEncryptString(CurrentDate.Hour.ToString, Ownership)
            Catch ex As Exception
                ndr.Set4 = ""
            End Try
            Try
                ndr.Set5 = oEnc.uEncryptString(CurrentDate.Minute.ToString, Ownership)
            Catch ex As Exception
                ndr.Set5 = ""
            End Try
            Try
                ndr.Set6 = oEnc.uEncryptString(CurrentDate.Second.ToString, Ownership)
            Catch ex As Exception
                ndr.Set6 = ""
            End Try
            ds.tblGProdSet.AddtblGProdSetRow(ndr)

            ' For products without a lease file, the method leaves below before writing, and
            ' AppGUIDLease keeps its old value.
            If System.IO.Directory.Exists(LFolderLocation) = False Then System.IO.Directory.CreateDirectory(LFolderLocation)
            Dim ProdToWrite As String = ""
            Select Case AppSettingFor
                Case PalladiumApplication.Individual2014
                    'Lease versions are disabled for Home Use - too confusing for the user...
                    Exit Sub
                Case PalladiumApplication.Business2014
                    ProdToWrite = LBusinessProdSet
                Case PalladiumApplication.Enterprise2014
                    ProdToWrite = LEnterpriseProdSet
                Case PalladiumApplication.MobiSales2014
                    ProdToWrite = LMobiSalesProdSet
                Case Else
                    Exit Sub
            End Select
            ' The file is written first and its times are set afterwards. AppGUIDLease is assigned
            ' last, so a failure at any step leaves the previous key in use.
            ds.WriteXml(ProdToWrite, XmlWriteMode.IgnoreSchema)

            'Change time config to current time - obfuscate...
            System.IO.File.SetCreationTime(ProdToWrite, CurrentDate)
            System.IO.File.SetLastAccessTime(ProdToWrite, CurrentDate)
            System.IO.File.SetLastWriteTime(ProdToWrite, CurrentDate)

            AppGUIDLease = strGuid
        Catch ex As Exception
            Throw New SoftwareActivationException("This application cannot be licensed.")
        End Try
    End Sub
#End Region

#Region " Trial "
    ''' <summary>
    ''' Builds a 30-character string of decimal digits, one digit per pass. The length grows by
    ''' exactly one each time, so the loop ends at 30. TestActivationCode expects a key of this
    ''' shape.
    ''' </summary>
    Public Function GenerateActKey() As String
        Dim strConc As String = ""
        Do While Len(strConc) <> 30
            ' The generator is reseeded from the millisecond tick count on every pass.
            Randomize(Environment.TickCount) 'generate a random number based on the time in milliseconds
            'Create a random number between 1 and 10, then turn 10 into 0
            Dim dGenRan As Integer = CInt(Int((10 * Rnd()) + 1))
            ' Int(10 * Rnd() + 1) gives 1 to 10, since Rnd returns values from 0 up to but not
            ' including 1. Mapping 10 to 0 gives the digits 0 to 9.
            If dGenRan >= 10 Then dGenRan = 0
            strConc &= CStr(dGenRan)
        Loop
        Return strConc
    End Function
    ''' <summary>
    ''' Checks an offline activation code against an activation key. The key is split into six
    ''' five-digit groups, and each group goes through the product's ComputeDigits function. The
    ''' results are joined in the order 5, 1, 6, 3, 4, 2 and compared exactly with ActCode.
    ''' </summary>
    Public Function TestActivationCode(ByVal ActKey As String, ByVal ActCode As String) As Boolean
        If Len(ActKey) <> 30 Then Return False
        If Len(ActCode) <> 30 Then Return False
        ' CInt throws on a non-numeric group. The exception leaves this function, and
        ' uPerformManual reports it as an activation failure.
        Dim Digit1 As Integer = CInt(Mid(ActKey, 1, 5))
        Dim Digit2 As Integer = CInt(Mid(ActKey, 6, 5))
        Dim Digit3 As Integer = CInt(Mid(ActKey, 11, 5))
        Dim Digit4 As Integer = CInt(Mid(ActKey, 16, 5))
        Dim Digit5 As Integer = CInt(Mid(ActKey, 21, 5))
        Dim Digit6 As Integer = CInt(Mid(ActKey, 26, 5))
        ' Individual2013 has no case, so its groups are compared untransformed.
        Select Case AppSettingFor
            Case PalladiumApplication.Individual2014
                ' Individual2014 can never be activated by code.
                Return False
            Case PalladiumApplication.Business2014
                Digit1 = ComputeDigitsPrem(Digit1)
                Digit2 = ComputeDigitsPrem(Digit2)
                Digit3 = ComputeDigitsPrem(Digit3)
                Digit4 = ComputeDigitsPrem(Digit4)
                Digit5 = ComputeDigitsPrem(Digit5)
                Digit6 = ComputeDigitsPrem(Digit6)
            Case PalladiumApplication.Enterprise2014
                Digit1 = ComputeDigitsEnt(Digit1)
                Digit2 = ComputeDigitsEnt(Digit2)
                Digit3 = ComputeDigitsEnt(Digit3)
                Digit4 = ComputeDigitsEnt(Digit4)
                Digit5 = ComputeDigitsEnt(Digit5)
                Digit6 = ComputeDigitsEnt(Digit6)
            Case PalladiumApplication.RST2014
                Digit1 = ComputeDigitsRST(Digit1)
                Digit2 = ComputeDigitsRST(Digit2)
                Digit3 = ComputeDigitsRST(Digit3)
                Digit4 = ComputeDigitsRST(Digit4)
                Digit5 = ComputeDigitsRST(Digit5)
                Digit6 = ComputeDigitsRST(Digit6)
            Case PalladiumApplication.MobiSales2014
                Digit1 = ComputeDigitsMobi(Digit1)
                Digit2 = ComputeDigitsMobi(Digit2)
                Digit3 = ComputeDigitsMobi(Digit3)
                Digit4 = ComputeDigitsMobi(Digit4)
                Digit5 = ComputeDigitsMobi(Digit5)
                Digit6 = ComputeDigitsMobi(Digit6)
        End Select

        ' Each transformed group lies between 10000 and 99999, so for the four transformed
        ' products the result is 30 digits. For example, results t1 to t6 give the expected code
        ' t5 t1 t6 t3 t4 t2.
        Dim test As String = Digit5 & Digit1 & Digit6 & Digit3 & Digit4 & Digit2
        If StrComp(test, ActCode, vbBinaryCompare) <> 0 Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Maps a group to a five-digit number. It first scales the value up past 1,000,000,000 by
    ''' repeated multiplication, then scales it down by repeated division until it lies from 10000
    ''' up to but not including 100000.
    ''' </summary>
    Private Function ComputeDigitsEnt(ByVal Digits As Integer) As Integer
REDO:
        ' A zero group becomes 1 here, so the upward loop can grow.
        Dim HH As Decimal = CDec(Digits)
        If HH = 0 Then HH = 1
        Do While HH < 1000000000
            HH = HH * 3.112561D
        Loop
        ' Division by 2.9741 moves one step at a time. A value of exactly 100,000 divides to about
        ' 33,624, so the first value below 100,000 falls inside the range.
        Do While Not (HH >= 10000 And HH < 100000)
            HH = HH / 2.9741D
            If HH < 10000 Then HH = 12098
        Loop
        ' CLng rounds the Decimal to the nearest whole number, so the range is checked again on
        ' the rounded value.
        Dim HG As Long = CLng(HH)
        If HG < 10000 Or HG >= 100000 Then GoTo REDO
        Return CInt(HG)
    End Function
    ''' <summary>
    ''' Same scheme as ComputeDigitsEnt, using a multiplier of 2.712561, a divisor of 2.3385 and a
    ''' fallback of 55812. Business2014 uses it.
    ''' </summary>
    Private Function ComputeDigitsPrem(ByVal Digits As Integer) As Integer
REDO:
        Dim HH As Decimal = CDec(Digits)
        If HH = 0 Then HH = 1
        Do While HH < 1000000000
            HH = HH * 2.712561D
        Loop
        Do While Not (HH >= 10000 And HH < 100000)
            HH = HH / 2.3385D
            If HH < 10000 Then HH = 55812
        Loop
        Dim HG As Long = CLng(HH)
        If HG < 10000 Or HG >= 100000 Then GoTo REDO
        Return CInt(HG)
    End Function
    ''' <summary>
    ''' Uses the same factors and fallback as ComputeDigitsEnt, so RST2014 groups transform
    ''' identically to Enterprise2014 groups.
    ''' </summary>
    Private Function ComputeDigitsRST(ByVal Digits As Integer) As Integer
REDO:
        Dim HH As Decimal = CDec(Digits)
        If HH = 0 Then HH = 1
        Do While HH < 1000000000
            HH = HH * 3.112561D
        Loop
        Do While Not (HH >= 10000 And HH < 100000)
            HH = HH / 2.9741D
            If HH < 10000 Then HH = 12098
        Loop
        Dim HG As Long = CLng(HH)
        If HG < 10000 Or HG >= 100000 Then GoTo REDO
        Return CInt(HG)
    End Function
    ''' <summary>
    ''' Uses the same factors and fallback as ComputeDigitsPrem, so MobiSales2014 groups transform
    ''' identically to Business2014 groups.
    ''' </summary>
    Private Function ComputeDigitsMobi(ByVal Digits As Integer) As Integer
REDO:
        Dim HH As Decimal = CDec(Digits)
        If HH = 0 Then HH = 1
        Do While HH < 1000000000
            HH = HH * 2.712561D
        Loop
        Do While Not (HH >= 10000 And HH < 100000)
            HH = HH / 2.3385D
            If HH < 10000 Then HH = 55812
        Loop
        Dim HG As Long = CLng(HH)
        If HG < 10000 Or HG >= 100000 Then GoTo REDO
        Return CInt(HG)
    End Function
    ''' <summary>
    ''' Returns the in-memory company name, which is blank after a failed load, a failed activation
    ''' or a clear.
    ''' </summary>
    Public Function GetCompanyName()
        Return CompanyName
    End Function
    ''' <summary>
    ''' Returns the raw install key without the dashes that CheckActivationValid adds. It is blank
    ''' when unregistered.
    ''' </summary>
    Public Function GetInstallKey()
        Return InstallKey
    End Function

    ''' <summary>
    ''' The values 2 and 6 are not assigned to any member.
    ''' </summary>
    Public Enum PalladiumApplication
        Business2014 = 0
        Individual2014 = 1
        Enterprise2014 = 3
        RST2014 = 4
        Individual2013 = 5
        MobiSales2014 = 7
    End Enum

#End Region

#End Region
End Class
