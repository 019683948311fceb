Imports System.Data.SqlClient

Namespace Obberen.Common.Tax
''' <summary>
''' How a tax definition applies under a tax code (tblTaxCodeDefs.intStatus).
''' </summary>
Public Enum PL_TaxStatus
    Taxable = 0
    NonTaxable = 1
    Exempt = 2
End Enum

''' <summary>
''' The company's tax codes that sales lines may use, each with its tax definitions, their rates
''' and whether the rate is included in prices (tblTaxCodes, tblTaxCodeDefs, tblTax).
''' </summary>
<Serializable()> _
Public Class clTaxCodes
    Private lstCodes As New List(Of clTaxCode)

    Public Sub New(ByVal cnTax As SqlConnection)
        Try
            If cnTax.State <> ConnectionState.Open Then cnTax.Open()
            Dim cmdCodes As New SqlCommand("SELECT strTaxCode, strDescription FROM tblTaxCodes WHERE intAllowedJournals = 0 OR intAllowedJournals = 1 ORDER BY strTaxCode", cnTax)
            Using drCodes As SqlDataReader = cmdCodes.ExecuteReader
                While drCodes.Read
                    lstCodes.Add(New clTaxCode(CStr(drCodes(0)), CStr(drCodes(1))))
                End While
            End Using

            Dim cmdDefs As New SqlCommand("SELECT D.strTaxCode, D.strTaxName, D.intStatus, T.decRate, T.bitIncluded FROM tblTaxCodeDefs D INNER JOIN tblTax T ON D.strTaxName = T.strTaxName ORDER BY D.strTaxCode, D.strTaxName", cnTax)
            Using drDefs As SqlDataReader = cmdDefs.ExecuteReader
                While drDefs.Read
                    Dim oCode As clTaxCode = Find(CStr(drDefs(0)))
                    If oCode IsNot Nothing Then
                        oCode.Definitions.Add(New clTaxCodeDef(CStr(drDefs(1)), CType(CInt(drDefs(2)), PL_TaxStatus), CDec(drDefs(3)), CBool(drDefs(4))))
                    End If
                End While
            End Using
        Finally
            Try
                If cnTax.State <> ConnectionState.Closed Then cnTax.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' True when the company has no tax codes: lines then carry no tax.
    ''' </summary>
    Public ReadOnly Property TaxNotSetup() As Boolean
        Get
            Return lstCodes.Count = 0
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return lstCodes.Count
        End Get
    End Property

    Public ReadOnly Property Code(ByVal Index As Integer) As clTaxCode
        Get
            Return lstCodes(Index)
        End Get
    End Property

    ''' <summary>
    ''' The code of that name (any case), or Nothing.
    ''' </summary>
    Friend Function Find(ByVal TaxCode As String) As clTaxCode
        For Each oCode As clTaxCode In lstCodes
            If StrComp(oCode.Code, TaxCode, CompareMethod.Text) = 0 Then Return oCode
        Next
        Return Nothing
    End Function

End Class

<Serializable()> _
Public Class clTaxCode
    Public ReadOnly Code As String
    Public ReadOnly Description As String
    Friend ReadOnly Definitions As New List(Of clTaxCodeDef)

    Friend Sub New(ByVal TaxCode As String, ByVal TaxDescription As String)
        Code = TaxCode
        Description = TaxDescription
    End Sub
End Class

''' <summary>
''' One tax definition under a code: its name, its status there, its rate in percent (15.0000 is
''' 15%) and whether prices include it.
''' </summary>
<Serializable()> _
Friend Class clTaxCodeDef
    Friend ReadOnly DefinitionName As String
    Friend ReadOnly Status As PL_TaxStatus
    Friend ReadOnly Rate As Decimal
    Friend ReadOnly Included As Boolean

    Friend Sub New(ByVal Name As String, ByVal DefStatus As PL_TaxStatus, ByVal DefRate As Decimal, ByVal DefIncluded As Boolean)
        DefinitionName = Name
        Status = DefStatus
        Rate = DefRate
        Included = DefIncluded
    End Sub
End Class

''' <summary>
''' The tax definitions a customer or an item is exempt from (tblCustomerEx, tblInvEx).
''' </summary>
<Serializable()> _
Public Class clTaxExemptions
    Private lstNames As New List(Of String)

    Public Sub Add(ByVal TaxName As String)
        lstNames.Add(TaxName)
    End Sub

    Friend Function Contains(ByVal TaxName As String) As Boolean
        For Each strName As String In lstNames
            If StrComp(strName, TaxName, CompareMethod.Text) = 0 Then Return True
        Next
        Return False
    End Function
End Class

End Namespace
