Option Strict Off
Option Explicit On

Namespace ObberenRemoteSalesTerminal
Partial Public Class dsSales
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tblOrderDocDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblOrderDocRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnstrOrdDocID = MyBase.Columns("strOrdDocID")
            Me.columnintDocType = MyBase.Columns("intDocType")
            Me.columndteSystemDate = MyBase.Columns("dteSystemDate")
            Me.columndteJournalDate = MyBase.Columns("dteJournalDate")
            Me.columndteRequired = MyBase.Columns("dteRequired")
            Me.columnstrUserName = MyBase.Columns("strUserName")
            Me.columnstrCustName = MyBase.Columns("strCustName")
            Me.columnstrSoldTo = MyBase.Columns("strSoldTo")
            Me.columnstrShipTo = MyBase.Columns("strShipTo")
            Me.columnstrReference = MyBase.Columns("strReference")
            Me.columndecSubTotal = MyBase.Columns("decSubTotal")
            Me.columndecVAT = MyBase.Columns("decVAT")
            Me.columndecTotal = MyBase.Columns("decTotal")
            Me.columnstrNotes = MyBase.Columns("strNotes")
            Me.columnbitPrinted = MyBase.Columns("bitPrinted")
            Me.columnbitEmailed = MyBase.Columns("bitEmailed")
            Me.columnbitCleared = MyBase.Columns("bitCleared")
            Me.columnstrSalesName = MyBase.Columns("strSalesName")
            Me.columnstrAddInfo = MyBase.Columns("strAddInfo")
            Me.columnstrCurrency = MyBase.Columns("strCurrency")
            Me.columnbitIsForeign = MyBase.Columns("bitIsForeign")
            Me.columndecSubTotalF = MyBase.Columns("decSubTotalF")
            Me.columndecVATF = MyBase.Columns("decVATF")
            Me.columndecTotalF = MyBase.Columns("decTotalF")
            Me.columndecExchange = MyBase.Columns("decExchange")
            Me.columnstrTerm = MyBase.Columns("strTerm")
            Me.columnintDept = MyBase.Columns("intDept")
            Me.columnstrField1 = MyBase.Columns("strField1")
            Me.columnstrField2 = MyBase.Columns("strField2")
            Me.columnstrField3 = MyBase.Columns("strField3")
            Me.columnstrField4 = MyBase.Columns("strField4")
            Me.columnstrField5 = MyBase.Columns("strField5")
            Me.columnstrField6 = MyBase.Columns("strField6")
            Me.columnstrField7 = MyBase.Columns("strField7")
            Me.columnstrField8 = MyBase.Columns("strField8")
            Me.columnstrField9 = MyBase.Columns("strField9")
            Me.columnstrField10 = MyBase.Columns("strField10")
            Me.columnstrField11 = MyBase.Columns("strField11")
            Me.columnstrField12 = MyBase.Columns("strField12")
            Me.columnstrSubFormated = MyBase.Columns("strSubFormated")
            Me.columnstrVATFormatted = MyBase.Columns("strVATFormatted")
            Me.columnstrTotFormatted = MyBase.Columns("strTotFormatted")
            Me.columndteField13 = MyBase.Columns("dteField13")
            Me.columndteField14 = MyBase.Columns("dteField14")
            Me.columndecDiscPerc = MyBase.Columns("decDiscPerc")
            Me.columndecDiscAmt = MyBase.Columns("decDiscAmt")
            Me.columndecDiscAmtF = MyBase.Columns("decDiscAmtF")
            Me.columnstrDiscFormatted = MyBase.Columns("strDiscFormatted")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnstrOrdDocID = New Global.System.Data.DataColumn("strOrdDocID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrOrdDocID)
            Me.columnintDocType = New Global.System.Data.DataColumn("intDocType", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintDocType)
            Me.columndteSystemDate = New Global.System.Data.DataColumn("dteSystemDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteSystemDate)
            Me.columndteJournalDate = New Global.System.Data.DataColumn("dteJournalDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteJournalDate)
            Me.columndteRequired = New Global.System.Data.DataColumn("dteRequired", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteRequired)
            Me.columnstrUserName = New Global.System.Data.DataColumn("strUserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrUserName)
            Me.columnstrCustName = New Global.System.Data.DataColumn("strCustName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrCustName)
            Me.columnstrSoldTo = New Global.System.Data.DataColumn("strSoldTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrSoldTo)
            Me.columnstrShipTo = New Global.System.Data.DataColumn("strShipTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrShipTo)
            Me.columnstrReference = New Global.System.Data.DataColumn("strReference", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrReference)
            Me.columndecSubTotal = New Global.System.Data.DataColumn("decSubTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecSubTotal)
            Me.columndecVAT = New Global.System.Data.DataColumn("decVAT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecVAT)
            Me.columndecTotal = New Global.System.Data.DataColumn("decTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecTotal)
            Me.columnstrNotes = New Global.System.Data.DataColumn("strNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrNotes)
            Me.columnbitPrinted = New Global.System.Data.DataColumn("bitPrinted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitPrinted)
            Me.columnbitEmailed = New Global.System.Data.DataColumn("bitEmailed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitEmailed)
            Me.columnbitCleared = New Global.System.Data.DataColumn("bitCleared", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitCleared)
            Me.columnstrSalesName = New Global.System.Data.DataColumn("strSalesName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrSalesName)
            Me.columnstrAddInfo = New Global.System.Data.DataColumn("strAddInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrAddInfo)
            Me.columnstrCurrency = New Global.System.Data.DataColumn("strCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrCurrency)
            Me.columnbitIsForeign = New Global.System.Data.DataColumn("bitIsForeign", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbitIsForeign)
            Me.columndecSubTotalF = New Global.System.Data.DataColumn("decSubTotalF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecSubTotalF)
            Me.columndecVATF = New Global.System.Data.DataColumn("decVATF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecVATF)
            Me.columndecTotalF = New Global.System.Data.DataColumn("decTotalF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecTotalF)
            Me.columndecExchange = New Global.System.Data.DataColumn("decExchange", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecExchange)
            Me.columnstrTerm = New Global.System.Data.DataColumn("strTerm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrTerm)
            Me.columnintDept = New Global.System.Data.DataColumn("intDept", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintDept)
            Me.columnstrField1 = New Global.System.Data.DataColumn("strField1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField1)
            Me.columnstrField2 = New Global.System.Data.DataColumn("strField2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField2)
            Me.columnstrField3 = New Global.System.Data.DataColumn("strField3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField3)
            Me.columnstrField4 = New Global.System.Data.DataColumn("strField4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField4)
            Me.columnstrField5 = New Global.System.Data.DataColumn("strField5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField5)
            Me.columnstrField6 = New Global.System.Data.DataColumn("strField6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField6)
            Me.columnstrField7 = New Global.System.Data.DataColumn("strField7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField7)
            Me.columnstrField8 = New Global.System.Data.DataColumn("strField8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField8)
            Me.columnstrField9 = New Global.System.Data.DataColumn("strField9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField9)
            Me.columnstrField10 = New Global.System.Data.DataColumn("strField10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField10)
            Me.columnstrField11 = New Global.System.Data.DataColumn("strField11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField11)
            Me.columnstrField12 = New Global.System.Data.DataColumn("strField12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrField12)
            Me.columnstrSubFormated = New Global.System.Data.DataColumn("strSubFormated", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrSubFormated)
            Me.columnstrVATFormatted = New Global.System.Data.DataColumn("strVATFormatted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrVATFormatted)
            Me.columnstrTotFormatted = New Global.System.Data.DataColumn("strTotFormatted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrTotFormatted)
            Me.columndteField13 = New Global.System.Data.DataColumn("dteField13", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteField13)
            Me.columndteField14 = New Global.System.Data.DataColumn("dteField14", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteField14)
            Me.columndecDiscPerc = New Global.System.Data.DataColumn("decDiscPerc", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecDiscPerc)
            Me.columndecDiscAmt = New Global.System.Data.DataColumn("decDiscAmt", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecDiscAmt)
            Me.columndecDiscAmtF = New Global.System.Data.DataColumn("decDiscAmtF", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndecDiscAmtF)
            Me.columnstrDiscFormatted = New Global.System.Data.DataColumn("strDiscFormatted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstrDiscFormatted)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnstrOrdDocID}, true))
            Me.columnstrOrdDocID.AllowDBNull = false
            Me.columnstrOrdDocID.Unique = true
            Me.columnstrOrdDocID.MaxLength = 50
            Me.columnintDocType.AllowDBNull = false
            Me.columndteSystemDate.AllowDBNull = false
            Me.columndteJournalDate.AllowDBNull = false
            Me.columndteRequired.AllowDBNull = false
            Me.columnstrUserName.AllowDBNull = false
            Me.columnstrUserName.MaxLength = 20
            Me.columnstrCustName.AllowDBNull = false
            Me.columnstrCustName.MaxLength = 50
            Me.columnstrSoldTo.AllowDBNull = false
            Me.columnstrSoldTo.MaxLength = 500
            Me.columnstrShipTo.AllowDBNull = false
            Me.columnstrShipTo.MaxLength = 500
            Me.columnstrReference.AllowDBNull = false
            Me.columnstrReference.MaxLength = 50
            Me.columndecSubTotal.AllowDBNull = false
            Me.columndecVAT.AllowDBNull = false
            Me.columndecTotal.AllowDBNull = false
            Me.columnstrNotes.AllowDBNull = false
            Me.columnstrNotes.MaxLength = 500
            Me.columnbitPrinted.AllowDBNull = false
            Me.columnbitEmailed.AllowDBNull = false
            Me.columnbitCleared.AllowDBNull = false
            Me.columnstrSalesName.MaxLength = 50
            Me.columnstrAddInfo.AllowDBNull = false
            Me.columnstrAddInfo.MaxLength = 50
            Me.columnstrCurrency.AllowDBNull = false
            Me.columnstrCurrency.MaxLength = 3
            Me.columnbitIsForeign.AllowDBNull = false
            Me.columndecSubTotalF.AllowDBNull = false
            Me.columndecVATF.AllowDBNull = false
            Me.columndecTotalF.AllowDBNull = false
            Me.columndecExchange.AllowDBNull = false
            Me.columnstrTerm.AllowDBNull = false
            Me.columnstrTerm.MaxLength = 50
            Me.columnstrField1.AllowDBNull = false
            Me.columnstrField1.MaxLength = 50
            Me.columnstrField2.AllowDBNull = false
            Me.columnstrField2.MaxLength = 50
            Me.columnstrField3.AllowDBNull = false
            Me.columnstrField3.MaxLength = 50
            Me.columnstrField4.AllowDBNull = false
            Me.columnstrField4.MaxLength = 50
            Me.columnstrField5.AllowDBNull = false
            Me.columnstrField5.MaxLength = 50
            Me.columnstrField6.AllowDBNull = false
            Me.columnstrField6.MaxLength = 50
            Me.columnstrField7.AllowDBNull = false
            Me.columnstrField7.MaxLength = 50
            Me.columnstrField8.AllowDBNull = false
            Me.columnstrField8.MaxLength = 50
            Me.columnstrField9.AllowDBNull = false
            Me.columnstrField9.MaxLength = 50
            Me.columnstrField10.AllowDBNull = false
            Me.columnstrField10.MaxLength = 50
            Me.columnstrField11.AllowDBNull = false
            Me.columnstrField11.MaxLength = 50
            Me.columnstrField12.AllowDBNull = false
            Me.columnstrField12.MaxLength = 50
            Me.columnstrSubFormated.AllowDBNull = false
            Me.columnstrSubFormated.MaxLength = 50
            Me.columnstrVATFormatted.AllowDBNull = false
            Me.columnstrVATFormatted.MaxLength = 50
            Me.columnstrTotFormatted.AllowDBNull = false
            Me.columnstrTotFormatted.MaxLength = 50
            Me.columndteField13.AllowDBNull = false
            Me.columndteField14.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblOrderDocRow() As tblOrderDocRow
            Return CType(Me.NewRow,tblOrderDocRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblOrderDocRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblOrderDocRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblOrderDocRowChangedEvent) Is Nothing) Then
                RaiseEvent tblOrderDocRowChanged(Me, New tblOrderDocRowChangeEvent(CType(e.Row,tblOrderDocRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblOrderDocRowChangingEvent) Is Nothing) Then
                RaiseEvent tblOrderDocRowChanging(Me, New tblOrderDocRowChangeEvent(CType(e.Row,tblOrderDocRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblOrderDocRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblOrderDocRowDeleted(Me, New tblOrderDocRowChangeEvent(CType(e.Row,tblOrderDocRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblOrderDocRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblOrderDocRowDeleting(Me, New tblOrderDocRowChangeEvent(CType(e.Row,tblOrderDocRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemovetblOrderDocRow(ByVal row As tblOrderDocRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsSales = New dsSales()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tblOrderDocDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tblOrderDocDTDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblOrderDocDTRow)
        
        Private columnstrOrdDocID As Global.System.Data.DataColumn
        
        Private columnintLineNo As Global.System.Data.DataColumn
        
        Private columnstrPartNumber As Global.System.Data.DataColumn
        
        Private columnstrLocation As Global.System.Data.DataColumn
        
        Private columnstrPartDesc As Global.System.Data.DataColumn
        
        Private columndecQty As Global.System.Data.DataColumn
        
        Private columndecQtyRemaining As Global.System.Data.DataColumn
        
        Private columnstrUnit As Global.System.Data.DataColumn
        
        Private columnintType As Global.System.Data.DataColumn
        
        Private columndecPriceEaExc As Global.System.Data.DataColumn
        
        Private columndecLineTotExc As Global.System.Data.DataColumn
        
        Private columndecLineTaxAmt As Global.System.Data.DataColumn
        
        Private columndecPriceEaInc As Global.System.Data.DataColumn
        
        Private columndecLineTotInc As Global.System.Data.DataColumn
        
        Private columnstrTaxCode As Global.System.Data.DataColumn
        
        Private columnimgTaxObj As Global.System.Data.DataColumn
        
        Private columnstrCurrency As Global.System.Data.DataColumn
        
        Private columnbitIsForeign As Global.System.Data.DataColumn
        
        Private columndecPriceEaExcF As Global.System.Data.DataColumn
        
        Private columndecLineTotExcF As Global.System.Data.DataColumn
        
        Private columndecLineTaxAmtF As Global.System.Data.DataColumn
        
        Private columndecEaIncTaxF As Global.System.Data.DataColumn
        
        Private columndecTotIncTaxF As Global.System.Data.DataColumn
        
        Private columnstrInvField1 As Global.System.Data.DataColumn
        
        Private columnstrInvField2 As Global.System.Data.DataColumn
        
        Private columnstrInvField3 As Global.System.Data.DataColumn
        
        Private columnstrInvField4 As Global.System.Data.DataColumn
        
        Private columnstrInvField5 As Global.System.Data.DataColumn
        
        Private columnstrInvField6 As Global.System.Data.DataColumn
        
        Private columnstrLineField1 As Global.System.Data.DataColumn
        
        Private columnstrLineField2 As Global.System.Data.DataColumn
        
        Private columnstrLineField3 As Global.System.Data.DataColumn
        
        Private columnstrLineField4 As Global.System.Data.DataColumn
        
        Private columnstrLineField5 As Global.System.Data.DataColumn
        
        Private columnstrLineField6 As Global.System.Data.DataColumn
        
        Private columnstrLineField7 As Global.System.Data.DataColumn
        
        Private columnstrLineField8 As Global.System.Data.DataColumn
        
        Private columnstrLineField9 As Global.System.Data.DataColumn
        
        Private columnstrLineField10 As Global.System.Data.DataColumn
        
        Private columnstrLineField11 As Global.System.Data.DataColumn
        
        Private columnstrLineField12 As Global.System.Data.DataColumn
        
        Private columndecLineDiscPerc As Global.System.Data.DataColumn
        
        Private columndecLineDiscAmt As Global.System.Data.DataColumn
        
        Private columndecLineDiscAmtF As Global.System.Data.DataColumn
        
        Private columnbitDiscountTax As Global.System.Data.DataColumn
        
        Private columndecStockQty As Global.System.Data.DataColumn
        
        Private columnstrStockUnit As Global.System.Data.DataColumn
        
        Private columndecStockQtyRemain As Global.System.Data.DataColumn
        
        Private columnstrSalesName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblOrderDocDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property strOrdDocIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrOrdDocID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property intLineNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintLineNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property strPartNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrPartNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property strLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property strPartDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrPartDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property decQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndecQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property decQtyRemainingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndecQtyRemaining
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property strUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstrUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property intTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property decPriceEaExcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndecPriceEaExc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property decLineTotExcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndecLineTotExc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property decLineTaxAmtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndecLineTaxAmt
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblOrderDocDTRowChanging As tblOrderDocDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblOrderDocDTRowChanged As tblOrderDocDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblOrderDocDTRowDeleting As tblOrderDocDTRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblOrderDocDTRowDeleted As tblOrderDocDTRowChangeEventHandler
        
    End Class
    
End Class
End Namespace
