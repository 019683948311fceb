''' <summary>
''' The remote sales terminal's connection to its local SQL Server: the instance name (blank for
''' the default instance) and the SQL login, kept like clServerSet's entries in an XML file under
''' the user's application-data folder, the login encrypted.
''' </summary>
Public Class clServerSetRST
    Private oEnc As New NorreLio.Obberen.Common.clEncryption
    Private Const Ownership As String = "Palladium Accounting (c) 2014 NorreLio - All Rights Reserved"
    Private FolderLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\"
    Private RSTServerSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Palladium\RSTServSet14.xml"

    Public IsSetup As Boolean = False
    Public InstanceName As String = ""
    Public UserName As String = ""
    Public Password As String = ""

    ''' <summary>
    ''' A missing or unreadable file leaves the terminal not set up.
    ''' </summary>
    Public Sub New(ByVal PalladApp As PalladiumApplication)
        Try
            If System.IO.File.Exists(RSTServerSet) Then
                Dim ds As New dsServerSet
                ds.ReadXml(RSTServerSet, XmlReadMode.IgnoreSchema)
                Dim dr As dsServerSet.tblServersRow = ds.tblServers.Rows(0)
                If Not dr.IsServerNameNull Then InstanceName = dr.ServerName
                UserName = oEnc.uDecryptString(dr.UserName, Ownership)
                Password = oEnc.uDecryptString(dr.Password, Ownership)
                IsSetup = True
            End If
        Catch ex As Exception
            IsSetup = False
        End Try
    End Sub

    Public Sub SaveSettings()
        Dim ds As New dsServerSet
        Dim dr As dsServerSet.tblServersRow = ds.tblServers.NewtblServersRow
        dr.ServerName = InstanceName
        dr.UserName = oEnc.uEncryptString(UserName, Ownership)
        dr.Password = oEnc.uEncryptString(Password, Ownership)
        dr.ActiveServer = True
        ds.tblServers.AddtblServersRow(dr)
        If Not System.IO.Directory.Exists(FolderLocation) Then System.IO.Directory.CreateDirectory(FolderLocation)
        ds.WriteXml(RSTServerSet, XmlWriteMode.IgnoreSchema)
        IsSetup = True
    End Sub

    Public Enum PalladiumApplication As Integer
        RemoteSalesTerminal = 4
    End Enum

End Class
