''' <summary>
''' Typed DataSet of the lease file of clProdSet (product ID, last lease check and error count, encrypted, with their hash chains).
''' It is read and written as XML with IgnoreSchema, so only its own columns are kept.
''' </summary>
Public Class dsProdSetL
    Inherits DataSet

    ''' <summary>
    ''' Filled by ReadXml in GetPRODLease, which then reads Rows(0); an empty file leaves no row,
    ''' that read throws, and GetPRODLease's Catch sets the error count to 999.
    ''' </summary>
    Public ReadOnly tblProdSetL As New tblProdSetLDataTable

    Public Sub New()
        DataSetName = "dsProdSetL"
        Tables.Add(tblProdSetL)
    End Sub

    Public Class tblProdSetLDataTable
        Inherits TypedTableBase(Of tblProdSetLRow)

        ''' <summary>
        ''' Layout as GetPRODLease reads it: ProdID encrypted with the lease GUID; Set1 the
        ''' encrypted last check as yyyyMMdd text with Set2 to Set4 its hash chain; Set5 the
        ''' encrypted error count with Set6 to Set8 its chain.
        ''' </summary>
        Public Sub New()
            TableName = "tblProdSetL"
            Columns.Add("ProdID", GetType(String))
            Columns.Add("Set1", GetType(String))
            Columns.Add("Set2", GetType(String))
            Columns.Add("Set3", GetType(String))
            Columns.Add("Set4", GetType(String))
            Columns.Add("Set5", GetType(String))
            Columns.Add("Set6", GetType(String))
            Columns.Add("Set7", GetType(String))
            Columns.Add("Set8", GetType(String))
        End Sub

        ''' <summary>
        ''' Detached; add it with AddtblProdSetLRow before writing.
        ''' </summary>
        Public Function NewtblProdSetLRow() As tblProdSetLRow
            Return CType(NewRow(), tblProdSetLRow)
        End Function

        Public Sub AddtblProdSetLRow(ByVal row As tblProdSetLRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Lets GetPRODLease assign Rows(0) to a tblProdSetLRow variable; a plain DataRow there
        ''' would fail the conversion.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tblProdSetLRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(tblProdSetLRow)
        End Function
    End Class

    Public Class tblProdSetLRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' No property of this row has a null test; a getter on a column missing from the file
        ''' throws InvalidCastException, which ends in GetPRODLease's Catch.
        ''' </summary>
        Public Property ProdID() As String
            Get
                Return CType(Me("ProdID"), String)
            End Get
            Set(ByVal value As String)
                Me("ProdID") = value
            End Set
        End Property

        Public Property Set1() As String
            Get
                Return CType(Me("Set1"), String)
            End Get
            Set(ByVal value As String)
                Me("Set1") = value
            End Set
        End Property

        ''' <summary>
        ''' Set2 must equal the Base64 SHA-512 of the decrypted Set1 text, Set3 that of the text
        ''' joined to Set2, and Set4 that of the text joined to Set3 (LeaseChainValid).
        ''' </summary>
        Public Property Set2() As String
            Get
                Return CType(Me("Set2"), String)
            End Get
            Set(ByVal value As String)
                Me("Set2") = value
            End Set
        End Property

        Public Property Set3() As String
            Get
                Return CType(Me("Set3"), String)
            End Get
            Set(ByVal value As String)
                Me("Set3") = value
            End Set
        End Property

        Public Property Set4() As String
            Get
                Return CType(Me("Set4"), String)
            End Get
            Set(ByVal value As String)
                Me("Set4") = value
            End Set
        End Property

        Public Property Set5() As String
            Get
                Return CType(Me("Set5"), String)
            End Get
            Set(ByVal value As String)
                Me("Set5") = value
            End Set
        End Property

        ''' <summary>
        ''' Set6 to Set8 chain the decrypted Set5 text the same way Set2 to Set4 chain Set1.
        ''' </summary>
        Public Property Set6() As String
            Get
                Return CType(Me("Set6"), String)
            End Get
            Set(ByVal value As String)
                Me("Set6") = value
            End Set
        End Property

        Public Property Set7() As String
            Get
                Return CType(Me("Set7"), String)
            End Get
            Set(ByVal value As String)
                Me("Set7") = value
            End Set
        End Property

        Public Property Set8() As String
            Get
                Return CType(Me("Set8"), String)
            End Get
            Set(ByVal value As String)
                Me("Set8") = value
            End Set
        End Property
    End Class

End Class
