Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Namespace Obberen.Common.Tax
''' <summary>
''' The tax of one document line: its amount (as entered, so it holds the taxes that prices
''' include) and its tax code give one detail per tax definition of the code. A definition taxes
''' the line when its status under the code is Taxable and neither the customer (the source) nor
''' the item is exempt from it. An included tax is taken out of the amount, an excluded one is
''' added on the amount net of included taxes. The object is stored with the line (imgTaxObj).
''' </summary>
<Serializable()> _
Public Class clTaxLine
    Private oTaxCodes As clTaxCodes
    Private oSourceExemptions As clTaxExemptions
    Private oItemExemptions As clTaxExemptions
    Private strTaxCode As String = ""
    Private decLineAmount As Decimal
    Private lstDetails As New List(Of clTaxLineDetail)

    Public Sub New(ByVal TaxCodes As clTaxCodes, ByVal SourceExemptions As clTaxExemptions, ByVal ItemExemptions As clTaxExemptions)
        oTaxCodes = TaxCodes
        oSourceExemptions = If(SourceExemptions, New clTaxExemptions)
        oItemExemptions = If(ItemExemptions, New clTaxExemptions)
    End Sub

    ''' <summary>
    ''' Setting the code builds the details afresh from its definitions.
    ''' </summary>
    Public Property InputTaxCode() As String
        Get
            Return strTaxCode
        End Get
        Set(ByVal value As String)
            strTaxCode = If(value, "")
            lstDetails.Clear()
            Dim oCode As clTaxCode = oTaxCodes.Find(strTaxCode)
            If oCode IsNot Nothing Then
                For Each oDef As clTaxCodeDef In oCode.Definitions
                    lstDetails.Add(New clTaxLineDetail(oDef, oItemExemptions.Contains(oDef.DefinitionName), oSourceExemptions.Contains(oDef.DefinitionName)))
                Next
            End If
            Calculate()
        End Set
    End Property

    ''' <summary>
    ''' A new amount recalculates the tax and drops amounts entered by hand; the same amount again
    ''' keeps them.
    ''' </summary>
    Public Property InputLineAmount() As Decimal
        Get
            Return decLineAmount
        End Get
        Set(ByVal value As Decimal)
            If value = decLineAmount Then Exit Property
            decLineAmount = value
            Calculate()
        End Set
    End Property

    ''' <summary>
    ''' True while the line's tax code is not one of the company's codes.
    ''' </summary>
    Public ReadOnly Property LineNotValid() As Boolean
        Get
            Return oTaxCodes.Find(strTaxCode) Is Nothing
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return lstDetails.Count
        End Get
    End Property

    Public ReadOnly Property DetailLine(ByVal Index As Integer) As clTaxLineDetail
        Get
            Return lstDetails(Index)
        End Get
    End Property

    Public Function ReturnTotalTax() As Decimal
        Dim decTax As Decimal = 0
        For Each oDetail As clTaxLineDetail In lstDetails
            decTax += oDetail.ReturnTaxAmount
        Next
        Return decTax
    End Function

    ''' <summary>
    ''' The amount without tax: the entered amount less the taxes it includes. An included tax the
    ''' line is exempt from still comes out of the price.
    ''' </summary>
    Public Function ReturnSubTotal() As Decimal
        Dim decSub As Decimal = decLineAmount
        For Each oDetail As clTaxLineDetail In lstDetails
            If oDetail.Included Then decSub -= If(oDetail.IsTaxed, oDetail.ReturnTaxAmount, oDetail.decIncludedPart)
        Next
        Return decSub
    End Function

    Private Sub Calculate()
        Dim decIncludedRates As Decimal = 0
        For Each oDetail As clTaxLineDetail In lstDetails
            If oDetail.Included And oDetail.Status = PL_TaxStatus.Taxable Then decIncludedRates += oDetail.Rate
        Next
        ' The amount net of every tax its price includes, e.g. 115.00 with 15% included gives 100.00.
        Dim decNet As Decimal = decLineAmount * 100 / (100 + decIncludedRates)
        For Each oDetail As clTaxLineDetail In lstDetails
            oDetail.decEntered = Nothing
            oDetail.decIncludedPart = 0
            oDetail.decCalculated = 0
            If oDetail.Status = PL_TaxStatus.Taxable Then
                ' Rounded to the cent, a half cent up: 4.425 gives 4.43.
                If oDetail.Included Then oDetail.decIncludedPart = Math.Round(decNet * oDetail.Rate / 100, 2, MidpointRounding.AwayFromZero)
                If oDetail.IsTaxed Then oDetail.decCalculated = Math.Round(decNet * oDetail.Rate / 100, 2, MidpointRounding.AwayFromZero)
            End If
        Next
    End Sub

End Class

''' <summary>
''' One tax definition's share of a line's tax.
''' </summary>
<Serializable()> _
Public Class clTaxLineDetail
    Private oDef As clTaxCodeDef
    Private blnItemIsExempt As Boolean
    Private blnSourceIsExempt As Boolean
    Friend decCalculated As Decimal
    Friend decIncludedPart As Decimal
    Friend decEntered As Decimal?

    Friend Sub New(ByVal TaxDef As clTaxCodeDef, ByVal ItemExempt As Boolean, ByVal SourceExempt As Boolean)
        oDef = TaxDef
        blnItemIsExempt = ItemExempt
        blnSourceIsExempt = SourceExempt
    End Sub

    Public ReadOnly Property DefinitionName() As String
        Get
            Return oDef.DefinitionName
        End Get
    End Property

    Public ReadOnly Property Status() As PL_TaxStatus
        Get
            Return oDef.Status
        End Get
    End Property

    Public ReadOnly Property Rate() As Decimal
        Get
            Return oDef.Rate
        End Get
    End Property

    Public ReadOnly Property Included() As Boolean
        Get
            Return oDef.Included
        End Get
    End Property

    Public ReadOnly Property ItemIsExempt() As Boolean
        Get
            Return blnItemIsExempt
        End Get
    End Property

    Public ReadOnly Property SourceIsExempt() As Boolean
        Get
            Return blnSourceIsExempt
        End Get
    End Property

    Friend ReadOnly Property IsTaxed() As Boolean
        Get
            Return oDef.Status = PL_TaxStatus.Taxable And Not blnItemIsExempt And Not blnSourceIsExempt
        End Get
    End Property

    ''' <summary>
    ''' The tax of this definition: the amount entered by hand, else the calculated one.
    ''' </summary>
    Public ReadOnly Property ReturnTaxAmount() As Decimal
        Get
            If decEntered.HasValue Then Return decEntered.Value
            Return decCalculated
        End Get
    End Property

    Public WriteOnly Property EnterTaxAmount() As Decimal
        Set(ByVal value As Decimal)
            decEntered = value
        End Set
    End Property

End Class

Public Module modTxFunctions

    ''' <summary>
    ''' The line's tax object as stored in tblOrderDocDT.imgTaxObj.
    ''' </summary>
    Public Function TaxObjectSerialize(ByVal oTaxLine As clTaxLine) As Byte()
        Using ms As New MemoryStream
            Dim bf As New BinaryFormatter
            bf.Serialize(ms, oTaxLine)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>
    ''' The tax object stored with a line; bytes that hold none throw a SerializationException.
    ''' </summary>
    Public Function TaxObjectDeserialize(ByVal TaxObject As Object) As clTaxLine
        Using ms As New MemoryStream(CType(TaxObject, Byte()))
            Dim bf As New BinaryFormatter
            Return CType(bf.Deserialize(ms), clTaxLine)
        End Using
    End Function

End Module

End Namespace
