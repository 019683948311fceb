''' <summary>
''' Holds one edition's per-user preferences, kept in an XML file under the roaming AppData Obberen
''' folder. Each public field starts at its default and is replaced only by a non-null value read
''' from that file.
''' </summary>
Public Class clGlobalSet
    ''' <summary>
    ''' Selects which edition's settings file is read and written. No member has the value 2, and a
    ''' value outside these five members matches no case in the Select Case blocks, so it leaves the
    ''' settings path empty.
    ''' </summary>
    Public Enum ObberenApplication
        Business2014 = 0
        Individual2014 = 1
        Enterprise2014 = 3
        RST2014 = 4
        SMS2014 = 5
    End Enum


    ''' <summary>
    ''' Set once by the constructor and read again by SaveSettings, so settings are always saved
    ''' back to the same edition file they were loaded from.
    ''' </summary>
    Private AppSettingFor As ObberenApplication
    Private Const Ownership As String = "Obberen Accounting (c) 2014 NorreLio - All Rights Reserved"
    ''' <summary>
    ''' Ends with a backslash. Only SaveSettings and SaveDashbordLayout create this folder, just
    ''' before they write. The constructor never creates it; when the folder is missing it simply
    ''' finds no file and keeps the defaults.
    ''' </summary>
    Private FolderLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\"
    ''' <summary>
    ''' Round-trips through the file even though it is private. The constructor loads it and
    ''' SaveSettings writes it back, so a stored value survives every save.
    ''' </summary>
    Private ShowOptsDoc As Boolean = False

    ''' <summary>
    ''' One settings file per edition. For example, Business2014 reads and writes
    ''' BusGlobalSet14.xml, so each edition keeps its own preferences under the same folder.
    ''' </summary>
    Private IndividualUserSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\IndGlobalSet14.xml"
    Private BusinessUserSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\BusGlobalSet14.xml"
    Private EnterpriseUserSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\EntGlobalSet14.xml"
    Private RSTUserSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\RSTGlobalSet14.xml"
    Private SMSUserSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\SMSGlobalSet14.xml"


    ''' <summary>
    ''' Dashboard layout files contain no edition in their path, so every edition shares them. They
    ''' are chosen by the Dashboard names matched in SaveDashbordLayout and LoadDashboardLayout.
    ''' </summary>
    Private DashboardHome As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\DashboardHome.xml"
    Private DashboardInventory As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\DashboardInventory.xml"
    Private DashboardWarehouse As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\DashboardWarehouse.xml"
    Private DashboardBusiness As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\DashboardBusiness.xml"
    Private DashboardAccountsPayable As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\DashboardAccountsPayable.xml"
    Private DashboardAccountsReceivable As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\DashboardAccountsReceivable.xml"

    ''' <summary>
    ''' Defaults to today's date at midnight, while the enquiry dates below default to Date.Now,
    ''' which includes the time the object was built.
    ''' </summary>
    Public LastUpdateReminder As Date = Date.Today
    Public LastUsedDatabase As String = ""
    Public LastUsedUserName As String = ""
    Public ErrorSendProductKey As Boolean = False
    Public ErrorContactMe As Boolean = False
    Public ErrorContactEmail As String = ""

    'Main form
    Public MainHeight As Integer = 768
    Public MainWidth As Integer = 1024
    Public MainState As Integer = 0
    Public MainDisplayCriteriaAP As Integer = 0
    Public MainDisplayCriteriaAR As Integer = 0
    Public MainPanelLeftWidth As Integer = 208
    Public MainPanelRigthWidth As Integer = 253
    Public MainPanelBottomHeight As Integer = 176
    Public MainSplitContainRightDistance As Integer = 298

    'POS Form
    Public POSHeight As Integer = 839
    Public POSWidth As Integer = 1227
    Public POSPanel3Width As Integer = 377
    Public POSPanel2Height As Integer = 292
    Public POSNumberWidth As Integer = 95
    Public POSDescriptionWidth As Integer = 200
    Public POSQtyWidth As Integer = 44
    Public POSDiscountWidth As Integer = 47
    Public POSTaxWidth As Integer = 59
    Public POSAmountWidth As Integer = 100
    Public POSPriceWidth As Integer = 80
    Public POSState As Integer = 0

    'Enquiries
    Public AREnquiriesTimeFrame As String = "Today"
    ''' <summary>
    ''' These date defaults are taken when the instance is created, so two instances built at
    ''' different moments start with different values unless the file supplies one.
    ''' </summary>
    Public AREnquiriesDateFrom As Date = Date.Now
    Public AREnquiriesDateToo As Date = Date.Now
    Public AREnquiriesSelection As String = "Open Quotes Only"

    Public APEnquiriesTimeFrame As String = "Today"
    Public APEnquiriesDateFrom As Date = Date.Now
    Public APEnquiriesDateTo As Date = Date.Now
    Public APEnquiriesSelection As String = "Open Quotes Only"

    Public InvEnquiriesTimeFrame As String = "Today"
    Public InvEnquiriesDateFrom As Date = Date.Now
    Public InvEnquiriesDateTo As Date = Date.Now
    Public InvEnquiriesSelection As String = "Open Quotes Only"

    ''' <summary>
    ''' Sets the field initialisers' defaults first, then picks the edition's file and overwrites
    ''' only those fields whose stored value is non-null. Construct one instance per edition;
    ''' SaveSettings later relies on the same AppSettingFor.
    ''' </summary>
    Sub New(ByVal CalneroApp As ObberenApplication)
        AppSettingFor = CalneroApp
        Dim UserSettingsIsWhere As String = ""
        Select Case AppSettingFor
            Case ObberenApplication.Individual2014
                UserSettingsIsWhere = IndividualUserSet
            Case ObberenApplication.Business2014
                UserSettingsIsWhere = BusinessUserSet
            Case ObberenApplication.Enterprise2014
                UserSettingsIsWhere = EnterpriseUserSet
            Case ObberenApplication.RST2014
                UserSettingsIsWhere = RSTUserSet
            Case ObberenApplication.SMS2014
                UserSettingsIsWhere = SMSUserSet
        End Select

        ' Any failure in here ends the load silently at the empty Catch: an unmatched enum value
        ' giving an empty path, or an unreadable or malformed file. Fields assigned before the
        ' failure keep their loaded values, and the rest keep their defaults.
        Try

            Dim GlobalSetFile As New IO.FileInfo(UserSettingsIsWhere)
            ' A missing file is the normal first-run case, and all defaults then stand. Nothing is
            ' written here.
            If GlobalSetFile.Exists Then
                Dim dsGlobalSet As New dsGlobalSet
                ' IgnoreSchema skips any inline schema, so the data is read into the typed
                ' dsGlobalSet table shape. Elements that don't match its columns are not loaded.
                dsGlobalSet.ReadXml(UserSettingsIsWhere, XmlReadMode.IgnoreSchema)
                ' An empty table, for example a file holding only the root element, leaves every
                ' default in place.
                If dsGlobalSet.tblGlobalSet.Rows.Count > 0 Then
                    ' Only the first row is read, and any extra rows are ignored. SaveSettings
                    ' always writes exactly one row, so a file it produced has nothing beyond row
                    ' 0.
                    Dim Settings As dsGlobalSet.tblGlobalSetRow = dsGlobalSet.tblGlobalSet.Rows(0)
                    ' Typed dataset getters throw on DBNull, so every column is tested with its
                    ' Is…Null method first. A file lacking any element therefore still loads, and
                    ' that field keeps its default.
                    If Not Settings.IsShowOptsDocNull Then
                        ShowOptsDoc = Settings.ShowOptsDoc
                    End If
                    If Not Settings.IsLastUpdateReminderNull Then
                        LastUpdateReminder = Settings.LastUpdateReminder
                    End If
                    If Not Settings.IsLastUsedDatabaseNull Then
                        LastUsedDatabase = Settings.LastUsedDatabase
                    End If
                    If Not Settings.IsLastUsedUserNameNull Then
                        LastUsedUserName = Settings.LastUsedUserName
                    End If
                    If Not Settings.IsErrorSendProdKeyNull Then
                        ErrorSendProductKey = Settings.ErrorSendProdKey
                    End If
                    If Not Settings.IsErrorContactMeNull Then
                        ErrorContactMe = Settings.ErrorContactMe
                    End If
                    If Not Settings.IsErrorEmailAddressNull Then
                        ErrorContactEmail = Settings.ErrorEmailAddress
                    End If
                    If Not Settings.IsMainHeightNull Then
                        MainHeight = Settings.MainHeight
                    End If
                    If Not Settings.IsMainWidthNull Then
                        MainWidth = Settings.MainWidth
                    End If
                    If Not Settings.IsMainStateNull Then
                        MainState = Settings.MainState
                    End If
                    If Not Settings.IsMainPanelLeftWidthNull Then
                        MainPanelLeftWidth = Settings.MainPanelLeftWidth
                    End If
                    If Not Settings.IsMainPanelRigthWidthNull Then
                        MainPanelRigthWidth = Settings.MainPanelRigthWidth
                    End If
                    If Not Settings.IsMainPanelBottomHeightNull Then
                        MainPanelBottomHeight = Settings.MainPanelBottomHeight
                    End If
                    If Not Settings.IsMainSplitContainRightDistanceNull Then
                        MainSplitContainRightDistance = Settings.MainSplitContainRightDistance
                    End If
                    If Not Settings.IsMainDisplayCriteriaAPNull Then
                        MainDisplayCriteriaAP = Settings.MainDisplayCriteriaAP
                    End If
                    If Not Settings.IsMainDisplayCriteriaARNull Then
                        MainDisplayCriteriaAR = Settings.MainDisplayCriteriaAR
                    End If


                    If Not Settings.IsPOSStateNull Then
                        POSState = Settings.POSState
                    End If
                    If Not Settings.IsPOSHeightNull Then
                        POSHeight = Settings.POSHeight
                    End If
                    If Not Settings.IsPOSWidthNull Then
                        POSWidth = Settings.POSWidth
                    End If
                    If Not Settings.IsPOSPanel2HeightNull Then
                        POSPanel2Height = Settings.POSPanel2Height
                    End If
                    If Not Settings.IsPOSPanel3WidthNull Then
                        POSPanel3Width = Settings.POSPanel3Width
                    End If
                    If Not Settings.IsPOSNumberWidthNull Then
                        POSNumberWidth = Settings.POSNumberWidth
                    End If
                    If Not Settings.IsPOSDescriptionWidthNull Then
                        POSDescriptionWidth = Settings.POSDescriptionWidth
                    End If
                    If Not Settings.IsPOSQtyWidthNull Then
                        POSQtyWidth = Settings.POSQtyWidth
                    End If
                    If Not Settings.IsPOSPriceWidthNull Then
                        POSPriceWidth = Settings.POSPriceWidth
                    End If
                    If Not Settings.IsPOSDiscountWidthNull Then
                        POSDiscountWidth = Settings.POSDiscountWidth
                    End If
                    If Not Settings.IsPOSTaxWidthNull Then
                        POSTaxWidth = Settings.POSTaxWidth
                    End If
                    If Not Settings.IsPOSAmountWidthNull Then
                        POSAmountWidth = Settings.POSAmountWidth
                    End If


                    'Enquiries
                    If Not Settings.IsAREnquiriesTimeFrameNull Then
                        AREnquiriesTimeFrame = Settings.AREnquiriesTimeFrame
                    End If
                    If Not Settings.IsAREnquiriesDateFromNull Then
                        AREnquiriesDateFrom = Settings.AREnquiriesDateFrom
                    End If
                    If Not Settings.IsAREnquiriesDateTooNull Then
                        AREnquiriesDateToo = Settings.AREnquiriesDateToo
                    End If
                    If Not Settings.IsAREnquiriesSelectionNull Then
                        AREnquiriesSelection = Settings.AREnquiriesSelection
                    End If

                    If Not Settings.IsAPEnquiriesTimeFrameNull Then
                        APEnquiriesTimeFrame = Settings.APEnquiriesTimeFrame
                    End If
                    If Not Settings.IsAPEnquiriesDateFromNull Then
                        APEnquiriesDateFrom = Settings.APEnquiriesDateFrom
                    End If
                    If Not Settings.IsAPEnquiriesDateToNull Then
                        APEnquiriesDateTo = Settings.APEnquiriesDateTo
                    End If
                    If Not Settings.IsAPEnquiriesSelectionNull Then
                        APEnquiriesSelection = Settings.APEnquiriesSelection
                    End If

                    If Not Settings.IsInvEnquiriesTimeFrameNull Then
                        InvEnquiriesTimeFrame = Settings.InvEnquiriesTimeFrame
                    End If
                    If Not Settings.IsInvEnquiriesDateFromNull Then
                        InvEnquiriesDateFrom = Settings.InvEnquiriesDateFrom
                    End If
                    If Not Settings.IsInvEnquiriesDateToNull Then
                        InvEnquiriesDateTo = Settings.InvEnquiriesDateTo
                    End If
                    If Not Settings.IsInvEnquiriesSelectionNull Then
                        InvEnquiriesSelection = Settings.InvEnquiriesSelection
                    End If

                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh dataset whose single row copies every setting field, then replaces the
    ''' edition's file wholesale. Whatever the file held before, including extra rows or columns, is
    ''' not carried over.
    ''' </summary>
    Sub SaveSettings()
        Dim Settings As New dsGlobalSet
        ' NewtblGlobalSetRow returns a row not yet in the table. It must be added before WriteXml,
        ' or the written file would have no row and the next load would fall back to all defaults.
        Dim CurrentGlobalSet As dsGlobalSet.tblGlobalSetRow = Settings.tblGlobalSet.NewtblGlobalSetRow
        CurrentGlobalSet.ShowOptsDoc = ShowOptsDoc
        CurrentGlobalSet.LastUpdateReminder = LastUpdateReminder
        CurrentGlobalSet.LastUsedDatabase = LastUsedDatabase
        CurrentGlobalSet.LastUsedUserName = LastUsedUserName
        CurrentGlobalSet.ErrorSendProdKey = ErrorSendProductKey
        CurrentGlobalSet.ErrorContactMe = ErrorContactMe
        CurrentGlobalSet.ErrorEmailAddress = ErrorContactEmail

        'Main Form
        CurrentGlobalSet.MainHeight = MainHeight
        CurrentGlobalSet.MainWidth = MainWidth
        CurrentGlobalSet.MainState = MainState
        CurrentGlobalSet.MainPanelLeftWidth = MainPanelLeftWidth
        CurrentGlobalSet.MainPanelRigthWidth = MainPanelRigthWidth
        CurrentGlobalSet.MainPanelBottomHeight = MainPanelBottomHeight
        CurrentGlobalSet.MainSplitContainRightDistance = MainSplitContainRightDistance
        CurrentGlobalSet.MainDisplayCriteriaAP = MainDisplayCriteriaAP
        CurrentGlobalSet.MainDisplayCriteriaAR = MainDisplayCriteriaAR

        'POS
        CurrentGlobalSet.POSState = POSState
        CurrentGlobalSet.POSHeight = POSHeight
        CurrentGlobalSet.POSWidth = POSWidth
        CurrentGlobalSet.POSPanel2Height = POSPanel2Height
        CurrentGlobalSet.POSPanel3Width = POSPanel3Width
        CurrentGlobalSet.POSNumberWidth = POSNumberWidth
        CurrentGlobalSet.POSDescriptionWidth = POSDescriptionWidth
        CurrentGlobalSet.POSDiscountWidth = POSDiscountWidth
        CurrentGlobalSet.POSQtyWidth = POSQtyWidth
        CurrentGlobalSet.POSPriceWidth = POSPriceWidth
        CurrentGlobalSet.POSDiscountWidth = POSDiscountWidth
        CurrentGlobalSet.POSTaxWidth = POSTaxWidth
        CurrentGlobalSet.POSAmountWidth = POSAmountWidth

        'AR Enquiries
        CurrentGlobalSet.AREnquiriesTimeFrame = AREnquiriesTimeFrame
        CurrentGlobalSet.AREnquiriesDateFrom = AREnquiriesDateFrom
        CurrentGlobalSet.AREnquiriesDateToo = AREnquiriesDateToo
        CurrentGlobalSet.AREnquiriesSelection = AREnquiriesSelection

        'AP Enquiries
        CurrentGlobalSet.APEnquiriesTimeFrame = APEnquiriesTimeFrame
        CurrentGlobalSet.APEnquiriesDateFrom = APEnquiriesDateFrom
        CurrentGlobalSet.APEnquiriesDateTo = APEnquiriesDateTo
        CurrentGlobalSet.APEnquiriesSelection = APEnquiriesSelection

        'Inventory Enquiries
        CurrentGlobalSet.InvEnquiriesTimeFrame = InvEnquiriesTimeFrame
        CurrentGlobalSet.InvEnquiriesDateFrom = InvEnquiriesDateFrom
        CurrentGlobalSet.InvEnquiriesDateTo = InvEnquiriesDateTo
        CurrentGlobalSet.InvEnquiriesSelection = InvEnquiriesSelection

        'Finished
        Settings.tblGlobalSet.AddtblGlobalSetRow(CurrentGlobalSet)
        ' Same mapping as the constructor, so a save lands on the file that was loaded. An enum
        ' value outside the five cases leaves the path empty, and WriteXml then throws to the
        ' caller.
        Dim UserSettingsIsWhere As String = ""
        Select Case AppSettingFor
            Case ObberenApplication.Individual2014
                UserSettingsIsWhere = IndividualUserSet
            Case ObberenApplication.Business2014
                UserSettingsIsWhere = BusinessUserSet
            Case ObberenApplication.Enterprise2014
                UserSettingsIsWhere = EnterpriseUserSet
            Case ObberenApplication.RST2014
                UserSettingsIsWhere = RSTUserSet
            Case ObberenApplication.SMS2014
                UserSettingsIsWhere = SMSUserSet
        End Select

        ' WriteXml cannot create missing folders, so the Obberen folder is made first.
        ' CreateDirectory on an existing folder does nothing harmful, but the check keeps that
        ' case explicit.
        If IO.Directory.Exists(FolderLocation) = False Then
            IO.Directory.CreateDirectory(FolderLocation)
        End If

        ' Overwrites the whole file. Unlike the constructor, this method catches nothing, so I/O
        ' or path errors propagate to whoever called SaveSettings.
        Settings.WriteXml(UserSettingsIsWhere, XmlWriteMode.IgnoreSchema)
    End Sub


    ''' <summary>
    ''' Writes the caller's serialised layout bytes to the file matched to Dashboard. The name must
    ''' be exactly one of the six cases, case-sensitive; for example "home" matches none.
    ''' </summary>
    Public Sub SaveDashbordLayout(ByVal Dashboard As String, ByVal Layout As IO.MemoryStream)
        ' Created first because the FileStream below needs the folder to exist.
        If IO.Directory.Exists(FolderLocation) = False Then
            IO.Directory.CreateDirectory(FolderLocation)
        End If

        ' An unmatched name leaves the path empty, so the FileStream constructor throws
        ' ArgumentException to the caller and no file is written.
        Dim IsWhere As String = ""
        Select Case Dashboard
            Case "Home"
                IsWhere = DashboardHome

            Case "Inventory"
                IsWhere = DashboardInventory

            Case "Warehouse"
                IsWhere = DashboardWarehouse

            Case "Business"
                IsWhere = DashboardBusiness

            Case "AccountsPayable"
                IsWhere = DashboardAccountsPayable

            Case "AccountsReceivable"
                IsWhere = DashboardAccountsReceivable

        End Select

        ' FileMode.Create truncates an existing file, so a shorter layout never leaves stale
        ' trailing bytes from a longer earlier one.
        Using theFile As New IO.FileStream(IsWhere, IO.FileMode.Create)
            ' WriteTo copies the MemoryStream's entire contents regardless of its current
            ' Position, so the caller need not rewind it first.
            Layout.WriteTo(theFile)
            theFile.Flush()
        End Using

    End Sub

    ''' <summary>
    ''' Returns the saved layout for Dashboard as a MemoryStream positioned at 0. When nothing can
    ''' be loaded it returns an empty stream instead of throwing, so callers can test Length = 0.
    ''' </summary>
    Public Function LoadDashboardLayout(ByVal Dashboard As String) As IO.MemoryStream
        Dim theFile As IO.FileStream
        ' Created outside the Try so that a stream, possibly empty, is returned on every path.
        Dim theStreamReader As New IO.MemoryStream
        Try
            Dim IsWhere As String = ""
            Select Case Dashboard
                Case "Home"
                    IsWhere = DashboardHome

                Case "Inventory"
                    IsWhere = DashboardInventory

                Case "Warehouse"
                    IsWhere = DashboardWarehouse

                Case "Business"
                    IsWhere = DashboardBusiness

                Case "AccountsPayable"
                    IsWhere = DashboardAccountsPayable

                Case "AccountsReceivable"
                    IsWhere = DashboardAccountsReceivable

            End Select

            ' An unmatched name (empty path) or a missing file throws here, before SetLength, so
            ' the Catch returns a zero-length stream.
            theFile = IO.File.OpenRead(IsWhere)
            ' SetLength grows the internal buffer to at least the file size. That lets GetBuffer
            ' expose an array large enough for the direct read below. For example, a 2,048-byte
            ' file gives Length 2048.
            theStreamReader.SetLength(theFile.Length)
            ' Reads straight into the MemoryStream's buffer, which leaves Position at 0, so the
            ' caller can deserialise from the start without seeking.
            theFile.Read(theStreamReader.GetBuffer, 0, theFile.Length)
            theStreamReader.Flush()
            theFile.Close()
        Catch ex As Exception

        End Try
        Return theStreamReader
    End Function
End Class
