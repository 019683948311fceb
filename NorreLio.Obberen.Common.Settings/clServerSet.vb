''' <summary>
''' Keeps an in-memory list of server connection entries for one application edition and generation.
''' The list is loaded once from an XML file under the user's roaming application-data folder and
''' written back by SaveSettings. The constructor picks the file from the PalladiumApplication value
''' and reads it through the typed dataset dsServerSet. It decrypts the credential and serial fields
''' with the key constant for that generation and adds one clServerSetDT per row. Lookups by index,
''' name or active flag, along with Add, Contains and Remove, all work on the shared InnerList, so
''' edits reach the file only when SaveSettings runs.
''' </summary>
Public Class clServerSet
    Inherits CollectionBase
    ''' <summary>
    ''' Created in the constructor and used both to decrypt on load and to encrypt in SaveSettings.
    ''' </summary>
    Private oEnc As NorreLio.Obberen.Common.clEncryption
    ''' <summary>
    ''' Fixed for the life of the object; it selects both the file path and the key constant used on
    ''' load.
    ''' </summary>
    Private AppSettingFor As PalladiumApplication
    ''' <summary>
    ''' Passed as the key text to uDecryptString and uEncryptString. Each generation's file is read
    ''' with its own constant, but SaveSettings encrypts only with this one.
    ''' </summary>
    Private Const Ownership As String = "Palladium Accounting (c) 2014 NorreLio - All Rights Reserved"
    Private Const Ownership2013 As String = "Palladium Accounting (c) 2013 NorreLio - All Rights Reserved"
    Private Const Ownership2012 As String = "Palladium Accounting (c) 2012 NorreLio - All Rights Reserved"
    ''' <summary>
    ''' SaveSettings creates this folder if it is missing; the constructor never creates it and
    ''' simply finds no file.
    ''' </summary>
    Private FolderLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\"
    ''' <summary>
    ''' One file per edition and generation; the suffix in each name pairs with the constant of the
    ''' same generation when the file is decrypted.
    ''' </summary>
    Private IndividualServerSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\IndServSet14.xml"
    Private IndividualServerSet2013 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\IndServSet13.xml"
    Private IndividualServerSet2012 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\IndServSet12.xml"
    Private BusinessServerSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\BusServSet14.xml"
    Private BusinessServerSet2013 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\BusServSet13.xml"
    Private BusinessServerSet2012 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\BusServSet12.xml"
    Private EnterpriseServerSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\EntServSet14.xml"
    Private EnterpriseServerSet2013 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\EntServSet13.xml"
    Private EnterpriseServerSet2012 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\EntServSet12.xml"


    ''' <summary>
    ''' Loading happens entirely here, so a new instance must be created to see changes made to the
    ''' file by anything else.
    ''' </summary>
    Public Sub New(ByVal PalladApp As PalladiumApplication)
        oEnc = New NorreLio.Obberen.Common.clEncryption
        AppSettingFor = PalladApp
        Dim TargetFile As String = ""
        ' An integer cast to PalladiumApplication that matches none of the nine members leaves
        ' TargetFile empty. FileInfo then throws, the outer Catch swallows it, and the collection
        ' starts empty.
        Select Case AppSettingFor
            Case PalladiumApplication.Individual2014
                TargetFile = IndividualServerSet
            Case PalladiumApplication.Individual2013
                TargetFile = IndividualServerSet2013
            Case PalladiumApplication.Individual2012
                TargetFile = IndividualServerSet2012
            Case PalladiumApplication.Business2014
                TargetFile = BusinessServerSet
            Case PalladiumApplication.Business2013
                TargetFile = BusinessServerSet2013
            Case PalladiumApplication.Business2012
                TargetFile = BusinessServerSet2012
            Case PalladiumApplication.Enterprise2014
                TargetFile = EnterpriseServerSet
            Case PalladiumApplication.Enterprise2013
                TargetFile = EnterpriseServerSet2013
            Case PalladiumApplication.Enterprise2012
                TargetFile = EnterpriseServerSet2012
        End Select
        ' Any exception past the per-field handlers stops loading silently. Entries added before
        ' the failing row stay in the collection.
        Try
            Dim FInfo As System.IO.FileInfo = New System.IO.FileInfo(TargetFile)
            ' A missing file is not an error; the collection just stays empty.
            If FInfo.Exists Then
                Dim ds As New dsServerSet
                ' IgnoreSchema reads the data into the existing dsServerSet schema and skips any
                ' inline schema, matching how SaveSettings writes the file.
                ds.ReadXml(TargetFile, XmlReadMode.IgnoreSchema)
                If ds.tblServers.Rows.Count > 0 Then
                    For intCount As Integer = 0 To ds.tblServers.Rows.Count - 1
                        Dim dr As dsServerSet.tblServersRow = ds.tblServers.Rows(intCount)
                        Dim ServerSet As New clServerSetDT
                        ' Null columns leave the clServerSetDT defaults in place: empty strings,
                        ' Port 1433 and both flags False.
                        If Not dr.IsServerNameNull Then ServerSet.ServerName = dr.ServerName
                        If Not dr.IsServerLocationNull Then ServerSet.ServerLocation = dr.ServerLocation
                        If Not dr.IsUserNameNull Then
                            ' Each encrypted field has its own Try, so a value that fails to
                            ' decrypt becomes an empty string without losing the rest of the row.
                            Try
                                ' The key follows the generation the object was built for. A file
                                ' from an older generation would not decrypt with the newest
                                ' constant.
                                Select Case AppSettingFor
                                    Case PalladiumApplication.Business2014, PalladiumApplication.Individual2014, PalladiumApplication.Enterprise2014
                                        ServerSet.UserName = oEnc.uDecryptString(dr.UserName, Ownership)
                                    Case PalladiumApplication.Business2013, PalladiumApplication.Individual2013, PalladiumApplication.Enterprise2013
                                        ServerSet.UserName = oEnc.uDecryptString(dr.UserName, Ownership2013)
                                    Case PalladiumApplication.Business2012, PalladiumApplication.Individual2012, PalladiumApplication.Enterprise2012
                                        ServerSet.UserName = oEnc.uDecryptString(dr.UserName, Ownership2012)
                                End Select
                            Catch ex As Exception
                                ServerSet.UserName = ""
                            End Try
                        End If
                        If Not dr.IsPasswordNull Then
                            Try
                                Select Case AppSettingFor
                                    Case PalladiumApplication.Business2014, PalladiumApplication.Individual2014, PalladiumApplication.Enterprise2014
                                        ServerSet.Password = oEnc.uDecryptString(dr.Password, Ownership)
                                    Case PalladiumApplication.Business2013, PalladiumApplication.Individual2013, PalladiumApplication.Enterprise2013
                                        ServerSet.Password = oEnc.uDecryptString(dr.Password, Ownership2013)
                                    Case PalladiumApplication.Business2012, PalladiumApplication.Individual2012, PalladiumApplication.Enterprise2012
                                        ServerSet.Password = oEnc.uDecryptString(dr.Password, Ownership2012)
                                End Select
                            Catch ex As Exception
                                ServerSet.Password = ""
                            End Try
                        End If
                        If Not dr.IsCloudUsernameNull Then
                            Try
                                Select Case AppSettingFor
                                    Case PalladiumApplication.Business2014, PalladiumApplication.Individual2014, PalladiumApplication.Enterprise2014
                                        ServerSet.CloudUsername = oEnc.uDecryptString(dr.CloudUsername, Ownership)
                                    Case PalladiumApplication.Business2013, PalladiumApplication.Individual2013, PalladiumApplication.Enterprise2013
                                        ServerSet.CloudUsername = oEnc.uDecryptString(dr.CloudUsername, Ownership2013)
                                    Case PalladiumApplication.Business2012, PalladiumApplication.Individual2012, PalladiumApplication.Enterprise2012
                                        ServerSet.CloudUsername = oEnc.uDecryptString(dr.CloudUsername, Ownership2012)
                                End Select
                            Catch ex As Exception
                                ServerSet.CloudUsername = ""
                            End Try
                        End If
                        If Not dr.IsCloudPasswordNull Then
                            Try
                                Select Case AppSettingFor
                                    Case PalladiumApplication.Business2014, PalladiumApplication.Individual2014, PalladiumApplication.Enterprise2014
                                        ServerSet.CloudPassword = oEnc.uDecryptString(dr.CloudPassword, Ownership)
                                    Case PalladiumApplication.Business2013, PalladiumApplication.Individual2013, PalladiumApplication.Enterprise2013
                                        ServerSet.CloudPassword = oEnc.uDecryptString(dr.CloudPassword, Ownership2013)
                                    Case PalladiumApplication.Business2012, PalladiumApplication.Individual2012, PalladiumApplication.Enterprise2012
                                        ServerSet.CloudPassword = oEnc.uDecryptString(dr.CloudPassword, Ownership2012)
                                End Select
                            Catch ex As Exception
                                ServerSet.CloudPassword = ""
                            End Try
                        End If
                        If Not dr.IsSerialNumberNull Then
                            Try
                                Select Case AppSettingFor
                                    Case PalladiumApplication.Business2014, PalladiumApplication.Individual2014, PalladiumApplication.Enterprise2014
                                        ServerSet.SerialNumber = oEnc.uDecryptString(dr.SerialNumber, Ownership)
                                    Case PalladiumApplication.Business2013, PalladiumApplication.Individual2013, PalladiumApplication.Enterprise2013
                                        ServerSet.SerialNumber = oEnc.uDecryptString(dr.SerialNumber, Ownership2013)
                                    Case PalladiumApplication.Business2012, PalladiumApplication.Individual2012, PalladiumApplication.Enterprise2012
                                        ServerSet.SerialNumber = oEnc.uDecryptString(dr.SerialNumber, Ownership2012)
                                End Select
                            Catch ex As Exception
                                ServerSet.SerialNumber = ""
                            End Try

                        End If

                        ' These columns are stored unencrypted and copied as they are.
                        If Not dr.IsPortNull Then ServerSet.Port = dr.Port
                        If Not dr.IsActiveServerNull Then ServerSet.ActiveServer = dr.ActiveServer
                        If Not dr.IsVPNModeNull Then ServerSet.VPNMode = dr.VPNMode
                        ' Rows are appended in file order, so the integer indexer follows the row
                        ' order of the file.
                        Add(ServerSet)
                    Next
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh dataset from InnerList in list order and overwrites the target file, so
    ''' entries removed from the list also disappear from the file. Every credential and serial
    ''' field is encrypted with Ownership, whatever generation the object was created for.
    ''' </summary>
    Public Sub SaveSettings()
        Dim ds As New dsServerSet
        For intCount As Integer = 0 To InnerList.Count - 1
            ' The cast holds because Add is the only way entries enter InnerList and it accepts
            ' only clServerSetDT.
            Dim ServerSet As clServerSetDT = InnerList(intCount)
            Dim dr As dsServerSet.tblServersRow = ds.tblServers.NewtblServersRow
            dr.ServerName = ServerSet.ServerName
            dr.ServerLocation = ServerSet.ServerLocation
            ' If encryption fails, only this field is stored as an empty string; the row is still
            ' written.
            Try
                dr.UserName = oEnc.uEncryptString(ServerSet.UserName, Ownership)
            Catch ex As Exception
                dr.UserName = ""
            End Try
            Try
                dr.Password = oEnc.uEncryptString(ServerSet.Password, Ownership)
            Catch ex As Exception
                dr.Password = ""
            End Try
            Try
                dr.CloudUsername = oEnc.uEncryptString(ServerSet.CloudUsername, Ownership)
            Catch ex As Exception
                dr.CloudUsername = ""
            End Try
            Try
                dr.CloudPassword = oEnc.uEncryptString(ServerSet.CloudPassword, Ownership)
            Catch ex As Exception
                dr.CloudPassword = ""
            End Try
            Try
                dr.SerialNumber = oEnc.uEncryptString(ServerSet.SerialNumber, Ownership)
            Catch ex As Exception
                dr.SerialNumber = ""
            End Try
            dr.Port = ServerSet.Port
            dr.ActiveServer = ServerSet.ActiveServer
            dr.VPNMode = ServerSet.VPNMode
            ds.tblServers.AddtblServersRow(dr)
        Next
        Dim TargetFile As String = ""
        ' Only Individual2014, Business2014 and Enterprise2014 are mapped here, using the same
        ' paths the constructor uses for those members.
        Select Case AppSettingFor
            Case PalladiumApplication.Individual2014
                TargetFile = IndividualServerSet
            Case PalladiumApplication.Business2014
                TargetFile = BusinessServerSet
            Case PalladiumApplication.Enterprise2014
                TargetFile = EnterpriseServerSet
        End Select
        ' WriteXml does not create missing directories, so the folder has to exist before the
        ' write.
        If Not System.IO.Directory.Exists(FolderLocation) Then System.IO.Directory.CreateDirectory(FolderLocation)
        ' Writes data only, with no inline schema, which is the form the constructor's
        ' IgnoreSchema read expects.
        ds.WriteXml(TargetFile, XmlWriteMode.IgnoreSchema)
    End Sub

    ''' <summary>
    ''' There is no duplicate check. With two entries named alike, the name indexer and Contains
    ''' find the first one, while Remove deletes the last one.
    ''' </summary>
    Public Sub Add(ByVal Entry As clServerSetDT)
        InnerList.Add(Entry)
    End Sub

    ''' <summary>
    ''' An index outside 0 to Count - 1 throws from the underlying ArrayList.
    ''' </summary>
    Default Public ReadOnly Property Server(ByVal Index As Integer) As clServerSetDT
        Get
            Return InnerList.Item(Index)
        End Get
    End Property

    ''' <summary>
    ''' Matching uses a text comparison, so "SQL01" finds an entry named "sql01". With no match it
    ''' returns a new blank entry that is not in the list, so changes to it are never saved.
    ''' </summary>
    Default Public ReadOnly Property Server(ByVal ServerName As String) As clServerSetDT
        Get
            For intCount As Integer = 0 To InnerList.Count - 1
                Dim oServer As clServerSetDT = InnerList(intCount)
                If StrComp(oServer.ServerName, ServerName, CompareMethod.Text) = 0 Then
                    Return oServer
                End If
            Next
            Return New clServerSetDT
        End Get
    End Property

    ''' <summary>
    ''' Returns the first entry flagged ActiveServer; nothing here keeps that flag unique. With no
    ''' flagged entry it returns a blank, unlisted entry whose Port is 1433.
    ''' </summary>
    Public ReadOnly Property ActiveServer() As clServerSetDT
        Get
            For intCount As Integer = 0 To InnerList.Count - 1
                Dim Server As clServerSetDT = InnerList(intCount)
                If Server.ActiveServer Then
                    Return Server
                End If
            Next
            Return New clServerSetDT
        End Get
    End Property

    ''' <summary>
    ''' Uses the same case-insensitive comparison as the name indexer, so Contains("a") is True
    ''' exactly when Server("a") finds a listed entry.
    ''' </summary>
    Public Function Contains(ByVal ServerName As String) As Boolean
        For intCount As Integer = 0 To InnerList.Count - 1
            Dim Server As clServerSetDT = InnerList(intCount)
            If StrComp(Server.ServerName, ServerName, CompareMethod.Text) = 0 Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Sub Remove(ByVal ServerName As String)
        ' Scans from the end and removes at most one entry, the last match. Exiting right after
        ' RemoveAt means the shifted indexes are never reused.
        For intCount As Integer = InnerList.Count - 1 To 0 Step -1
            Dim Server As clServerSetDT = InnerList(intCount)
            If StrComp(Server.ServerName, ServerName, CompareMethod.Text) = 0 Then
                InnerList.RemoveAt(intCount)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The constructor and SaveSettings choose files and keys by member, not by numeric value, so
    ''' the gaps in the numbering have no effect here.
    ''' </summary>
    Public Enum PalladiumApplication As Integer
        Business2014 = 0
        Individual2014 = 1
        Enterprise2014 = 3

        Business2013 = 10
        Individual2013 = 11
        Enterprise2013 = 13

        Business2012 = 20
        Individual2012 = 21
        Enterprise2012 = 23
    End Enum

End Class

''' <summary>
''' A single server entry held as plain public fields. The defaults are what a loaded entry keeps
''' when its column is null in the file.
''' </summary>
Public Class clServerSetDT
    Public ServerName As String = ""
    Public ServerLocation As String = ""
    Public UserName As String = ""
    Public Password As String = ""
    ''' <summary>
    ''' The default port is the one PortString leaves out of its suffix.
    ''' </summary>
    Public Port As Integer = 1433
    Public ActiveServer As Boolean = False
    Public VPNMode As Boolean = False
    Public CloudUsername As String = ""
    Public CloudPassword As String = ""
    Public SerialNumber As String = ""

    ''' <summary>
    ''' Gives an empty string for the default port and a comma-prefixed port otherwise. For example,
    ''' Port 1433 gives "" and Port 1500 gives ",1500". The string comparison of CStr(Port) with
    ''' "1433" matches only when Port equals 1433.
    ''' </summary>
    Public ReadOnly Property PortString() As String
        Get
            If StrComp(CStr(Port), "1433", CompareMethod.Binary) = 0 Then
                Return ""
            Else
                Return "," & CStr(Port)
            End If
        End Get
    End Property
End Class
