''' <summary>
''' The user's own preferences in the terminal, kept in an XML file under the roaming AppData
''' Obberen folder as clGlobalSet keeps its settings. A missing or unreadable file leaves the
''' defaults.
''' </summary>
Public Class clUserSet
    Private FolderLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\"
    Private RSTUserSet As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Obberen\RSTUserSet14.xml"

    ''' <summary>
    ''' True: customers are listed by name; False: by description.
    ''' </summary>
    Public CustomerSortName As Boolean = True
    Public SalesEntryMode As mEnums.PL_PurchSalesModeType = mEnums.PL_PurchSalesModeType.StockControl

    Sub New()
        Try
            If IO.File.Exists(RSTUserSet) Then
                Dim Settings As DataTable = NewSettingsTable()
                Settings.ReadXml(RSTUserSet)
                Dim dr As DataRow = Settings.Rows(0)
                If Not dr.IsNull("CustomerSortName") Then CustomerSortName = CBool(dr("CustomerSortName"))
                If Not dr.IsNull("SalesEntryMode") Then SalesEntryMode = CType(dr("SalesEntryMode"), mEnums.PL_PurchSalesModeType)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Sub SaveSettings()
        Dim Settings As DataTable = NewSettingsTable()
        Settings.Rows.Add(CustomerSortName, CInt(SalesEntryMode))
        If IO.Directory.Exists(FolderLocation) = False Then IO.Directory.CreateDirectory(FolderLocation)
        Settings.WriteXml(RSTUserSet, XmlWriteMode.WriteSchema)
    End Sub

    Private Function NewSettingsTable() As DataTable
        Dim Settings As New DataTable("tblUserSet")
        Settings.Columns.Add("CustomerSortName", GetType(Boolean))
        Settings.Columns.Add("SalesEntryMode", GetType(Integer))
        Return Settings
    End Function

End Class
