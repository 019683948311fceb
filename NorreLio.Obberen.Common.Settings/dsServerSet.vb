''' <summary>
''' Typed DataSet of the local servers file of clServerSet (one row a server; user names, passwords and serial encrypted).
''' It is read and written as XML with IgnoreSchema, so only its own columns are kept.
''' </summary>
Public Class dsServerSet
    Inherits DataSet

    ''' <summary>
    ''' The only table of the dataset; clServerSetRST reads just its first row and writes a single
    ''' row.
    ''' </summary>
    Public ReadOnly tblServers As New tblServersDataTable

    ''' <summary>
    ''' Names the root element of the file WriteXml writes.
    ''' </summary>
    Public Sub New()
        DataSetName = "dsServerSet"
        Tables.Add(tblServers)
    End Sub

    Public Class tblServersDataTable
        Inherits TypedTableBase(Of tblServersRow)

        ''' <summary>
        ''' Port is Integer and ActiveServer and VPNMode are Boolean, so ReadXml parses their text;
        ''' a value that does not parse makes ReadXml throw, which clServerSetRST's constructor
        ''' catches and reports as not set up.
        ''' </summary>
        Public Sub New()
            TableName = "tblServers"
            Columns.Add("ServerName", GetType(String))
            Columns.Add("ServerLocation", GetType(String))
            Columns.Add("UserName", GetType(String))
            Columns.Add("Password", GetType(String))
            Columns.Add("CloudUsername", GetType(String))
            Columns.Add("CloudPassword", GetType(String))
            Columns.Add("SerialNumber", GetType(String))
            Columns.Add("Port", GetType(Integer))
            Columns.Add("ActiveServer", GetType(Boolean))
            Columns.Add("VPNMode", GetType(Boolean))
        End Sub

        ''' <summary>
        ''' Detached row; clServerSetRST.SaveSettings fills it and adds it with AddtblServersRow.
        ''' </summary>
        Public Function NewtblServersRow() As tblServersRow
            Return CType(NewRow(), tblServersRow)
        End Function

        Public Sub AddtblServersRow(ByVal row As tblServersRow)
            Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Makes NewRow and ReadXml build tblServersRow, so the assignment of Rows(0) to a
        ''' tblServersRow in clServerSetRST succeeds.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New tblServersRow(builder)
        End Function

        ''' <summary>
        ''' Reports tblServersRow as the row type to the base table.
        ''' </summary>
        Protected Overrides Function GetRowType() As Type
            Return GetType(tblServersRow)
        End Function
    End Class

    Public Class tblServersRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        ''' <summary>
        ''' clServerSetRST tests IsServerNameNull before this getter, since the getter throws
        ''' InvalidCastException on DBNull and the default instance needs no name.
        ''' </summary>
        Public Property ServerName() As String
            Get
                Return CType(Me("ServerName"), String)
            End Get
            Set(ByVal value As String)
                Me("ServerName") = value
            End Set
        End Property

        ''' <summary>
        ''' True when the file has no ServerName element, as for a row written without one.
        ''' </summary>
        Public Function IsServerNameNull() As Boolean
            Return IsNull("ServerName")
        End Function

        Public Property ServerLocation() As String
            Get
                Return CType(Me("ServerLocation"), String)
            End Get
            Set(ByVal value As String)
                Me("ServerLocation") = value
            End Set
        End Property

        Public Function IsServerLocationNull() As Boolean
            Return IsNull("ServerLocation")
        End Function

        ''' <summary>
        ''' Holds the text from clServerSetRST's uEncryptString, not the name itself; the getter
        ''' throws on DBNull, which in clServerSetRST's constructor ends in its Catch and leaves
        ''' IsSetup False.
        ''' </summary>
        Public Property UserName() As String
            Get
                Return CType(Me("UserName"), String)
            End Get
            Set(ByVal value As String)
                Me("UserName") = value
            End Set
        End Property

        Public Function IsUserNameNull() As Boolean
            Return IsNull("UserName")
        End Function

        Public Property Password() As String
            Get
                Return CType(Me("Password"), String)
            End Get
            Set(ByVal value As String)
                Me("Password") = value
            End Set
        End Property

        Public Function IsPasswordNull() As Boolean
            Return IsNull("Password")
        End Function

        ''' <summary>
        ''' clServerSetRST never sets CloudUsername, CloudPassword, SerialNumber, ServerLocation,
        ''' Port or VPNMode, so in its file these stay DBNull and their Is...Null tests return True.
        ''' </summary>
        Public Property CloudUsername() As String
            Get
                Return CType(Me("CloudUsername"), String)
            End Get
            Set(ByVal value As String)
                Me("CloudUsername") = value
            End Set
        End Property

        Public Function IsCloudUsernameNull() As Boolean
            Return IsNull("CloudUsername")
        End Function

        Public Property CloudPassword() As String
            Get
                Return CType(Me("CloudPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("CloudPassword") = value
            End Set
        End Property

        Public Function IsCloudPasswordNull() As Boolean
            Return IsNull("CloudPassword")
        End Function

        Public Property SerialNumber() As String
            Get
                Return CType(Me("SerialNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("SerialNumber") = value
            End Set
        End Property

        Public Function IsSerialNumberNull() As Boolean
            Return IsNull("SerialNumber")
        End Function

        ''' <summary>
        ''' Port is a value type: on DBNull the CType to Integer throws rather than giving 0, so
        ''' test IsPortNull first.
        ''' </summary>
        Public Property Port() As Integer
            Get
                Return CType(Me("Port"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Port") = value
            End Set
        End Property

        Public Function IsPortNull() As Boolean
            Return IsNull("Port")
        End Function

        ''' <summary>
        ''' clServerSetRST.SaveSettings always writes True here for its single row.
        ''' </summary>
        Public Property ActiveServer() As Boolean
            Get
                Return CType(Me("ActiveServer"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ActiveServer") = value
            End Set
        End Property

        ''' <summary>
        ''' True for a row that never had ActiveServer set.
        ''' </summary>
        Public Function IsActiveServerNull() As Boolean
            Return IsNull("ActiveServer")
        End Function

        ''' <summary>
        ''' Same rule as ActiveServer: the Boolean getter throws on DBNull, so IsVPNModeNull comes
        ''' first.
        ''' </summary>
        Public Property VPNMode() As Boolean
            Get
                Return CType(Me("VPNMode"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("VPNMode") = value
            End Set
        End Property

        Public Function IsVPNModeNull() As Boolean
            Return IsNull("VPNMode")
        End Function
    End Class

End Class
