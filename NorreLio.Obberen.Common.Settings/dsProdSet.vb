''' <summary>
''' Typed DataSet of the product-key file of clProdSet (product ID, install key, disk serial and company, encrypted).
''' It is read and written as XML with IgnoreSchema, so only its own columns are kept.
''' </summary>
Public Class dsProdSet
    Inherits DataSet

    ''' <summary>
    ''' Added to Tables in the constructor; ReadXml with IgnoreSchema fills only the columns this
    ''' table already has.
    ''' </summary>
    Public ReadOnly tblProdSet As New tblProdSetDataTable

    ''' <summary>
    ''' Names the dataset, which becomes the root element WriteXml writes.
    ''' </summary>
    Public Sub New()
        DataSetName = "dsProdSet"
        Tables.Add(tblProdSet)
    End Sub

    Public Class tblProdSetDataTable
        Inherits TypedTableBase(Of tblProdSetRow)

        ''' <summary>
        ''' Column names are the XML element names of the file; renaming one makes existing files
        ''' read that field as DBNull.
        ''' </summary>
        Public Sub New()
            TableName = "tblProdSet"
            Columns.Add("ProdID", GetType(String))
            Columns.Add("InstallKey", GetType(String))
            Columns.Add("HDDSerial", GetType(String))
            Columns.Add("Company", GetType(String))
        End Sub

        ''' <summary>
        ''' Detached row; it must go through AddtblProdSetRow before WriteXml will write it.
        ''' </summary>
        Public Function NewtblProdSetRow() As tblProdSetRow
            Return CType(NewRow(), tblProdSetRow)
        End Function

        Public Sub AddtblProdSetRow(ByVal row As tblProdSetRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Without this override NewRow would build a plain DataRow and the CType in
        ''' NewtblProdSetRow would fail.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tblProdSetRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(tblProdSetRow)
        End Function
    End Class

    Public Class tblProdSetRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' Each getter throws InvalidCastException when its column is DBNull, so the matching
        ''' Is...Null test comes first for fields a file may lack.
        ''' </summary>
        Public Property ProdID() As String
            Get
                Return CType(Me("ProdID"), String)
            End Get
            Set(ByVal value As String)
                Me("ProdID") = value
            End Set
        End Property

        ''' <summary>
        ''' True when the file had no ProdID element or the row was never given one.
        ''' </summary>
        Public Function IsProdIDNull() As Boolean
            Return IsNull("ProdID")
        End Function

        Public Property InstallKey() As String
            Get
                Return CType(Me("InstallKey"), String)
            End Get
            Set(ByVal value As String)
                Me("InstallKey") = value
            End Set
        End Property

        Public Function IsInstallKeyNull() As Boolean
            Return IsNull("InstallKey")
        End Function

        Public Property HDDSerial() As String
            Get
                Return CType(Me("HDDSerial"), String)
            End Get
            Set(ByVal value As String)
                Me("HDDSerial") = value
            End Set
        End Property

        Public Function IsHDDSerialNull() As Boolean
            Return IsNull("HDDSerial")
        End Function

        Public Property Company() As String
            Get
                Return CType(Me("Company"), String)
            End Get
            Set(ByVal value As String)
                Me("Company") = value
            End Set
        End Property

        Public Function IsCompanyNull() As Boolean
            Return IsNull("Company")
        End Function
    End Class

End Class
