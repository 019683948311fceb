''' <summary>
''' Typed DataSet of the GUID file of clProdSet (the GUID that keys the product files, and its creation time encrypted).
''' It is read and written as XML with IgnoreSchema, so only its own columns are kept.
''' </summary>
Public Class dsGProdSet
    Inherits DataSet

    ''' <summary>
    ''' Created with the dataset and added to Tables by the constructor, so this field and the table
    ''' ReadXml fills are the same object.
    ''' </summary>
    Public ReadOnly tblGProdSet As New tblGProdSetDataTable

    Public Sub New()
        DataSetName = "dsGProdSet"
        Tables.Add(tblGProdSet)
    End Sub

    Public Class tblGProdSetDataTable
        Inherits TypedTableBase(Of tblGProdSetRow)

        ''' <summary>
        ''' All seven columns are strings, so the XML text reads back without conversion; a column
        ''' whose element is absent from the file reads as DBNull.
        ''' </summary>
        Public Sub New()
            TableName = "tblGProdSet"
            Columns.Add("GUID", GetType(String))
            Columns.Add("Set1", GetType(String))
            Columns.Add("Set2", GetType(String))
            Columns.Add("Set3", GetType(String))
            Columns.Add("Set4", GetType(String))
            Columns.Add("Set5", GetType(String))
            Columns.Add("Set6", GetType(String))
        End Sub

        ''' <summary>
        ''' Returns a detached row with this table's columns; it reaches the file only after
        ''' AddtblGProdSetRow puts it into Rows.
        ''' </summary>
        Public Function NewtblGProdSetRow() As tblGProdSetRow
            Return CType(NewRow(), tblGProdSetRow)
        End Function

        Public Sub AddtblGProdSetRow(ByVal row As tblGProdSetRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Makes NewRow, and so ReadXml, build tblGProdSetRow objects, which is what lets the casts
        ''' to tblGProdSetRow succeed.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tblGProdSetRow(builder)
        End Function

        ''' <summary>
        ''' Tells the base table the row type it holds.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(tblGProdSetRow)
        End Function
    End Class

    Public Class tblGProdSetRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' The getter converts with CType, which throws InvalidCastException on DBNull; test
        ''' IsGUIDNull first when the file may lack the GUID element.
        ''' </summary>
        Public Property GUID() As String
            Get
                Return CType(Me("GUID"), String)
            End Get
            Set(ByVal value As String)
                Me("GUID") = value
            End Set
        End Property

        Public Function IsGUIDNull() As Boolean
            Return IsNull("GUID")
        End Function

        ''' <summary>
        ''' Set1 to Set6 have no null test, so reading one whose element was missing from the file
        ''' throws InvalidCastException.
        ''' </summary>
        Public Property Set1() As String
            Get
                Return CType(Me("Set1"), String)
            End Get
            Set(ByVal value As String)
                Me("Set1") = value
            End Set
        End Property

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

        Public Property Set6() As String
            Get
                Return CType(Me("Set6"), String)
            End Get
            Set(ByVal value As String)
                Me("Set6") = value
            End Set
        End Property
    End Class

End Class
