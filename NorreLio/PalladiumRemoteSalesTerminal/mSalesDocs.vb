Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Settings.mEnums
Imports NorreLio.Obberen.Common.Tax

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' What the two sales screens share: frmSales (sales orders, quotes and credit requests in
''' tblOrderDoc) and frmSalesQuote (freehand quotes in tblOrderDocQ). Each keeps its own tables and
''' grid; their grids hold a line the same way, frmSalesQuote's with its cost and markup before the
''' price: the item in column 1, then location, description, quantity and unit, and from the price
''' column on (6 on frmSales, 8 on frmSalesQuote) price, discount %, tax code, tax, total, the tax
''' object, the item type and whether the item allows a price change, its six fields 10 columns
''' after the price, the twelve line fields 16 after it and the discount amount 28 after it.
''' </summary>
Module mSalesDocs

#Region "Documents"

    ''' <summary>
    ''' The number of the next document of a kind from its tblLastIDs column (the last used plus
    ''' one). Take = 1 also takes it, within the record's transaction.
    ''' </summary>
    Friend Function NextDocNumber(ByVal Column As String, ByVal Take As Integer, Optional ByVal tran As SqlTransaction = Nothing) As Long
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            If Take > 0 Then Call New SqlCommand("UPDATE tblLastIDs SET " & Column & " = " & Column & " + 1", cn, tran).ExecuteNonQuery()
            Return CLng(New SqlCommand("SELECT ISNULL(MAX(" & Column & "), 0) + " & If(Take > 0, "0", "1") & " FROM tblLastIDs", cn, tran).ExecuteScalar)
        Finally
            If tran Is Nothing Then
                Try
                    If cn.State <> ConnectionState.Closed Then cn.Close()
                Catch
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Runs Work in one transaction: committed when it ends, rolled back when it fails (the error is
    ''' passed on).
    ''' </summary>
    Friend Sub InTransaction(ByVal Work As Action(Of SqlTransaction))
        Dim trnDoc As SqlTransaction = Nothing
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            trnDoc = cn.BeginTransaction
            Work(trnDoc)
            trnDoc.Commit()
        Catch
            Try
                If trnDoc IsNot Nothing Then trnDoc.Rollback()
            Catch
            End Try
            Throw
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Deletes a document's rows from its tables (its lines' table first).
    ''' </summary>
    Friend Sub DeleteDocument(ByVal trnDoc As SqlTransaction, ByVal DocNumber As String, ByVal ParamArray Tables() As String)
        For Each strTable As String In Tables
            Dim cmdDel As New SqlCommand("DELETE FROM " & strTable & " WHERE strOrdDocID = @SQDocNumber", cn, trnDoc)
            cmdDel.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            cmdDel.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Removes a recorded document when the user agrees; False when it stays.
    ''' </summary>
    Friend Function RemoveDocument(ByVal owner As Form, ByVal DocNumber As String, ByVal ParamArray Tables() As String) As Boolean
        If MessageBox.Show("Are you sure you want to remove document " & DocNumber & "?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then Return False
        Try
            InTransaction(Sub(trnDoc) DeleteDocument(trnDoc, DocNumber, Tables))
        Catch ex As Exception
            ErrorDialog.Show(ex, owner)
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Opens the previous (MAX, &lt;) or next (MIN, &gt;) document number of a table after DocNumber,
    ''' among the rows Where selects, with OpenDocument; tells the user when there is none.
    ''' </summary>
    Friend Sub OpenNeighbourDoc(ByVal Table As String, ByVal Where As String, ByVal Aggregate As String, ByVal Compare As String, ByVal DocNumber As String, ByVal OpenDocument As Action(Of String))
        Dim strDocNumber As String
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim cmd As New SqlCommand("SELECT " & Aggregate & "(strOrdDocID) FROM " & Table & " WHERE strOrdDocID " & Compare & " @SQDocNumber" & Where, cn)
            cmd.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            ' No further document gives NULL, which fails the conversion before anything is opened.
            strDocNumber = cmd.ExecuteScalar
        Catch
            MessageBox.Show("No further documents found.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        OpenDocument(strDocNumber)
    End Sub

    ''' <summary>
    ''' The grid rows of a document's lines (those with an item) when it may be recorded; Nothing, the
    ''' user told why, when it has no customer or no line.
    ''' </summary>
    Friend Function LinesToRecord(ByVal flxSales As C1FlexGrid, ByVal HasCustomer As Boolean) As List(Of Integer)
        If Not HasCustomer Then
            MessageBox.Show("Please select a " & PL_NameCustomer & " for this document.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If
        Dim lstRows As New List(Of Integer)
        For iRow As Integer = 1 To flxSales.Rows.Count - 1
            If Len(CStr(flxSales(iRow, 1))) > 0 Then lstRows.Add(iRow)
        Next
        If lstRows.Count = 0 Then
            MessageBox.Show("There are no lines to " & LCase(PL_NameRecord) & " on this document.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If
        Return lstRows
    End Function

    ''' <summary>
    ''' True when the lines entered on a sales screen may go: none has an item, or the user agrees.
    ''' </summary>
    Friend Function DiscardLines(ByVal flxSales As C1FlexGrid) As Boolean
        For i As Integer = 1 To flxSales.Rows.Count - 1
            If Len(CStr(flxSales(i, 1))) > 0 Then
                Return MessageBox.Show("Are you sure you want to discard this transaction?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' The terms and departments a sales document chooses from (each department's number leads its
    ''' entry in four digits, after "- None -"); gives the tax code a line takes when its customer has
    ''' none (tblTaxCodes.bitDefCustomers).
    ''' </summary>
    Friend Function LoadSalesLists(ByVal cboTerms As ComboBox, ByVal cboDepartment As ComboBox) As String
        Dim strDefaultTaxCode As String = ""
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Using drTerms As SqlDataReader = New SqlCommand("SELECT strTerm FROM tblTerms WHERE (intAllowedIn = 0 OR intAllowedIn = 2) ORDER BY strTerm", cn).ExecuteReader
                While drTerms.Read
                    cboTerms.Items.Add(CStr(drTerms(0)))
                End While
            End Using
            cboDepartment.Items.Add("- None -")
            Using drDept As SqlDataReader = New SqlCommand("SELECT intDept, strDesc FROM tblDepartments WHERE bitInactive = 0 ORDER BY intDept", cn).ExecuteReader
                While drDept.Read
                    cboDepartment.Items.Add(Format(CInt(drDept(0)), "0000") & " " & CStr(drDept(1)))
                End While
            End Using
            Using drTax As SqlDataReader = New SqlCommand("SELECT strTaxCode FROM tblTaxCodes WHERE bitDefCustomers = 1 AND (intAllowedJournals = 0 OR intAllowedJournals = 1) ORDER BY strTaxCode", cn).ExecuteReader
                If drTax.Read Then strDefaultTaxCode = CStr(drTax(0))
            End Using
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        Return strDefaultTaxCode
    End Function

    ''' <summary>
    ''' Fills a list with the codes of one of the company's code tables (delivery routes, credit-note
    ''' reasons, status types), in order: the value that a document or location stores.
    ''' </summary>
    Friend Sub LoadCodes(ByVal cboList As ComboBox, ByVal strColumn As String, ByVal strTable As String)
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Using drCodes As SqlDataReader = New SqlCommand("SELECT " & strColumn & " FROM " & strTable & " ORDER BY " & strColumn, cn).ExecuteReader
                While drCodes.Read
                    cboList.Items.Add(CStr(drCodes(0)))
                End While
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, cboList.FindForm)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Selects the department of that number ("- None -" for none, -1).
    ''' </summary>
    Friend Sub SelectDepartment(ByVal cboDepartment As ComboBox, ByVal Dept As Integer)
        cboDepartment.SelectedIndex = 0
        For x As Int32 = 1 To cboDepartment.Items.Count - 1
            If CInt(Mid(CStr(cboDepartment.Items(x)), 1, 4)) = Dept Then cboDepartment.SelectedIndex = x
        Next
    End Sub

    ''' <summary>
    ''' A whole number of at least one copy.
    ''' </summary>
    Friend Function CopiesText(ByVal Text As String) As String
        If Not IsNumeric(Text) OrElse CInt(Val(Text)) < 1 Then Return "1"
        Return CStr(CInt(Int(Val(Text))))
    End Function

    ''' <summary>
    ''' Brings the main window to the front.
    ''' </summary>
    Friend Sub ShowHome()
        ' BringToFront does not restore a minimized window, so the window is restored first.
        If modVars.MainForm.WindowState = FormWindowState.Minimized Then
            modVars.MainForm.WindowState = FormWindowState.Normal
        End If
        modVars.MainForm.BringToFront()
    End Sub

#End Region

#Region "Customer"

    ''' <summary>
    ''' The customer chosen in the customer picker ("" when none was).
    ''' </summary>
    Friend Function PickCustomer(ByVal owner As Form) As String
        Using frmLookupCust As New frmCustomerPicker(True)
            If frmLookupCust.ShowDialog(owner) <> DialogResult.OK Then Return ""
            Return frmLookupCust.strCustNumberPicked
        End Using
    End Function

    ''' <summary>
    ''' Lists the customer's delivery locations after "&lt;&lt; Default &gt;&gt;" (none listed when they
    ''' cannot be read).
    ''' </summary>
    Friend Sub LoadDeliveryLocations(ByVal cboDelLocations As ComboBox, ByVal CustNumber As String)

        cboDelLocations.Items.Clear()
        cboDelLocations.Items.Add("<< Default >>")
        ' The default entry stays even when there is no customer number.
        If Len(CustNumber) = 0 Then Exit Sub

        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim cmdCustLoc As New SqlCommand("SELECT strLocName FROM tblCustomerLoc WHERE strCustName = @SQCustID ORDER BY strLocName", cn)
            cmdCustLoc.Parameters.AddWithValue("@SQCustID", CustNumber)
            Using drCustLoc As SqlDataReader = cmdCustLoc.ExecuteReader
                While drCustLoc.Read
                    cboDelLocations.Items.Add(CStr(drCustLoc(0)))
                End While
                drCustLoc.Close()
            End Using

        Catch ex As Exception
            cboDelLocations.Items.Clear()
            Exit Sub
        Finally
            Try : If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try


    End Sub

    ''' <summary>
    ''' Shows the ship-to address of the location chosen in the list: the customer's own address for
    ''' the default entry, else the location's. Suppress (blnDontCalcTotals) leaves it unchanged.
    ''' </summary>
    Friend Sub ShowDeliveryAddress(ByVal owner As Form, ByVal cboDelLocations As ComboBox, ByVal CustNumber As String, ByVal txtShipTo As TextBox, ByVal blnDontCalcTotals As Boolean)
        ' The index is -1 after the item list is cleared.
        If cboDelLocations.SelectedIndex = -1 Then Exit Sub
        ' While blnDontCalcTotals is set, selection changes leave txtShipTo unchanged.
        If blnDontCalcTotals = True Then Exit Sub
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim strAddy As String = ""


            ' Index 0 means the default entry, so the billing address from tblCustomers is used.
            If cboDelLocations.SelectedIndex = 0 Then
                Dim cmC As New SqlCommand("SELECT strCustDesc, strStreet1, strStreet2, strCity, strProvince, strPostal, strCountry FROM tblCustomers WHERE strCustName = @SQCustID", cn)
                cmC.Parameters.AddWithValue("@SQCustID", CustNumber)
                Using drC As SqlDataReader = cmC.ExecuteReader
                    While drC.Read
                        If Len(CStr(drC(0))) > 0 Then strAddy = CStr(drC(0)) & vbCrLf
                        If Len(CStr(drC(1))) > 0 Then strAddy = strAddy & CStr(drC(1)) & vbCrLf
                        If Len(CStr(drC(2))) > 0 Then strAddy = strAddy & CStr(drC(2)) & vbCrLf
                        If Len(CStr(drC(3))) > 0 Then strAddy = strAddy & CStr(drC(3)) & "  "
                        If Len(CStr(drC(4))) > 0 Then strAddy = strAddy & CStr(drC(4)) & "  "
                        If Len(CStr(drC(5))) > 0 Then strAddy = strAddy & CStr(drC(5))
                        If Len(CStr(drC(6))) > 0 Then strAddy = strAddy & vbCrLf & CStr(drC(6))
                    End While
                    drC.Close()
                End Using

            Else
                Dim cmdCustLoc As New SqlCommand("SELECT strLocName, strStreet1, strStreet2, strCity, strProvince, strPostal, strCountry FROM tblCustomerLoc WHERE strCustName = @SQCustID AND strLocName = @SQLocName", cn)
                cmdCustLoc.Parameters.AddWithValue("@SQCustID", CustNumber)
                cmdCustLoc.Parameters.AddWithValue("@SQLocName", cboDelLocations.Text)
                Using drCustLoc As SqlDataReader = cmdCustLoc.ExecuteReader
                    While drCustLoc.Read
                        ' The location name, not the customer description, heads the ship-to text.
                        If Len(CStr(drCustLoc(0))) > 0 Then strAddy = CStr(drCustLoc(0)) & vbCrLf
                        If Len(CStr(drCustLoc(1))) > 0 Then strAddy = strAddy & CStr(drCustLoc(1)) & vbCrLf
                        If Len(CStr(drCustLoc(2))) > 0 Then strAddy = strAddy & CStr(drCustLoc(2)) & vbCrLf
                        If Len(CStr(drCustLoc(3))) > 0 Then strAddy = strAddy & CStr(drCustLoc(3)) & "  "
                        If Len(CStr(drCustLoc(4))) > 0 Then strAddy = strAddy & CStr(drCustLoc(4)) & "  "
                        If Len(CStr(drCustLoc(5))) > 0 Then strAddy = strAddy & CStr(drCustLoc(5))
                        If Len(CStr(drCustLoc(6))) > 0 Then strAddy = strAddy & vbCrLf & CStr(drCustLoc(6))
                    End While
                    drCustLoc.Close()
                End Using

            End If

            txtShipTo.Text = strAddy


        Catch ex As Exception
            ' Unlike SetCustomer, an error here is reported and the existing ship-to text is kept.
            ErrorDialog.Show(ex, owner)
            Exit Sub
        Finally
            Try : If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' The tax definitions the rows of a query (strTaxName first, @SQKey the customer or part) are
    ''' exempt from; cn is open.
    ''' </summary>
    Friend Function ReadExemptions(ByVal Sql As String, ByVal Key As String) As clTaxExemptions
        Dim oExemptions As New clTaxExemptions
        Dim cmdEx As New SqlCommand(Sql, cn)
        cmdEx.Parameters.AddWithValue("@SQKey", Key)
        Using drEx As SqlDataReader = cmdEx.ExecuteReader
            While drEx.Read
                oExemptions.Add(CStr(drEx(0)))
            End While
        End Using
        Return oExemptions
    End Function

    ''' <summary>
    ''' Sets the rate of a currency, in home currency per unit.
    ''' </summary>
    Friend Sub SetExchangeRate(ByVal owner As Form, ByVal nudExchange As NumericUpDown, ByVal Currency As String)
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim cmdRate As New SqlCommand("SELECT decExchange FROM tblCurrency WHERE strCurrency = @SQCurrency", cn)
            cmdRate.Parameters.AddWithValue("@SQCurrency", Currency)
            Dim objRate As Object = cmdRate.ExecuteScalar
            If objRate IsNot Nothing AndAlso Not IsDBNull(objRate) AndAlso CDec(objRate) > 0 Then nudExchange.Value = CDec(objRate)
        Catch ex As Exception
            ErrorDialog.Show(ex, owner)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' The ship-to address, one line after another, searched on the map.
    ''' </summary>
    Friend Sub ShowOnMap(ByVal Address As String)
        Try
            System.Diagnostics.Process.Start("https://www.google.com/maps/search/?api=1&query=" & Uri.EscapeDataString(Replace(Trim(Address), vbCrLf, ", ")))
        Catch
        End Try
    End Sub

#End Region

#Region "Lines"

    ''' <summary>
    ''' A tax object for a line of this part, with the customer's and the part's exemptions.
    ''' </summary>
    Friend Function ItemTaxLine(ByVal oTaxCodes As clTaxCodes, ByVal oCustomerExemptions As clTaxExemptions, ByVal PartNumber As String) As clTaxLine
        Dim oItemExemptions As clTaxExemptions
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            oItemExemptions = ReadExemptions("SELECT strTaxName FROM tblInvEx WHERE strPartNumber = @SQKey", PartNumber)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        Return New clTaxLine(oTaxCodes, oCustomerExemptions, oItemExemptions)
    End Function

    ''' <summary>
    ''' Fills a new line for the part in column 1 from inventory: location, description, quantity 1,
    ''' unit, item type, whether its price may change, its fields, and its price in the customer's
    ''' price list in the document's currency. False, the line unchanged, when the part is not in
    ''' inventory. StockUnit and SellFromStock give its stock unit and stock units per unit sold.
    ''' </summary>
    Friend Function ReadItemLine(ByVal flxSales As C1FlexGrid, ByVal Row As Integer, ByVal PriceCol As Integer, ByVal Pricelist As String, ByVal nudExchange As NumericUpDown, _
                                 ByRef StockUnit As String, ByRef SellFromStock As Decimal) As Boolean
        Dim strPart As String = CStr(flxSales(Row, 1))
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim cmdInv As New SqlCommand("SELECT strPartNumber, strDesc, intType, bitAllowPriceChg, decSellFromStock, strSellUnit, strStockUnit, strField1, strField2, strField3, strField4, strField5, strField6 FROM tblInv WHERE strPartNumber = @SQPart", cn)
            cmdInv.Parameters.AddWithValue("@SQPart", strPart)
            Using drInv As SqlDataReader = cmdInv.ExecuteReader
                If Not drInv.Read Then Return False
                flxSales.Rows(Row).Clear(ClearFlags.Content)
                flxSales(Row, 1) = CStr(drInv(0))
                flxSales(Row, 2) = RSTLocation
                flxSales(Row, 3) = CStr(drInv(1))
                flxSales(Row, 4) = 1D
                flxSales(Row, 5) = CStr(drInv(5))
                flxSales(Row, PriceCol + 1) = 0D
                flxSales(Row, PriceCol + 6) = CInt(drInv(2))
                flxSales(Row, PriceCol + 7) = CBool(drInv(3))
                For i As Integer = 0 To 5
                    flxSales(Row, PriceCol + 10 + i) = CStr(drInv(7 + i))
                Next
                For i As Integer = 0 To 11
                    flxSales(Row, PriceCol + 16 + i) = ""
                Next
                StockUnit = CStr(drInv(6))
                SellFromStock = CDec(drInv(4))
            End Using

            ' The price of the customer's price list, in the document's currency.
            Dim cmdPrice As New SqlCommand("SELECT decSelling FROM tblInvPrice WHERE strPartNumber = @SQPart AND strPricelist = @SQPricelist", cn)
            cmdPrice.Parameters.AddWithValue("@SQPart", strPart)
            cmdPrice.Parameters.AddWithValue("@SQPricelist", Pricelist)
            Dim objPrice As Object = cmdPrice.ExecuteScalar
            Dim decPrice As Decimal = If(objPrice Is Nothing OrElse IsDBNull(objPrice), 0D, CDec(objPrice))
            If nudExchange.Visible And nudExchange.Value <> 0 Then decPrice = Math.Round(decPrice / nudExchange.Value, 2)
            flxSales(Row, PriceCol) = decPrice
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
        Return True
    End Function

    ''' <summary>
    ''' A new line's tax code (TaxCode: the customer's, else the default) and its tax object; no code
    ''' where tax is not set up.
    ''' </summary>
    Friend Sub NewLineTax(ByVal flxSales As C1FlexGrid, ByVal Row As Integer, ByVal PriceCol As Integer, ByVal TaxCode As String, ByVal oTaxCodes As clTaxCodes, ByVal oCustomerExemptions As clTaxExemptions)
        If oTaxCodes.TaxNotSetup Then
            flxSales(Row, PriceCol + 2) = ""
            Exit Sub
        End If
        flxSales(Row, PriceCol + 2) = TaxCode
        Dim oTaxLine As clTaxLine = ItemTaxLine(oTaxCodes, oCustomerExemptions, CStr(flxSales(Row, 1)))
        oTaxLine.InputTaxCode = TaxCode
        flxSales(Row, PriceCol + 5) = oTaxLine
    End Sub

    ''' <summary>
    ''' A line's amount (quantity times price less its discount) and its tax.
    ''' </summary>
    Friend Sub CalcLineAmount(ByVal flxSales As C1FlexGrid, ByVal Row As Integer, ByVal PriceCol As Integer)
        Dim decQty As Decimal = CDec(flxSales(Row, 4))
        Dim decGross As Decimal = decQty * CDec(flxSales(Row, PriceCol))
        Dim decDisc As Decimal = Math.Round(decGross * CDec(flxSales(Row, PriceCol + 1)) / 100, 2)
        flxSales(Row, PriceCol + 28) = decDisc
        flxSales(Row, PriceCol + 4) = Math.Round(decGross - decDisc, 2)
        If flxSales(Row, PriceCol + 5) IsNot Nothing Then
            Dim oTaxLine As clTaxLine = CType(flxSales(Row, PriceCol + 5), clTaxLine)
            oTaxLine.InputLineAmount = CDec(flxSales(Row, PriceCol + 4))
            flxSales(Row, PriceCol + 3) = If(oTaxLine.LineNotValid, 0D, oTaxLine.ReturnTotalTax)
        End If
    End Sub

    ''' <summary>
    ''' Completes a line after a cell of its amount was changed: quantity, price or discount
    ''' recalculate it; a total typed in sets the price that gives it; a tax code or a tax amount
    ''' typed in changes its tax. False for the other columns.
    ''' </summary>
    Friend Function LineEdited(ByVal flxSales As C1FlexGrid, ByVal Col As Integer, ByVal Row As Integer, ByVal PriceCol As Integer) As Boolean
        Select Case Col
            Case 4, PriceCol, PriceCol + 1
                CalcLineAmount(flxSales, Row, PriceCol)
            Case PriceCol + 4
                ' A total typed in sets the price that gives it.
                If CDec(flxSales(Row, 4)) <> 0 And CDec(flxSales(Row, PriceCol + 1)) < 100 Then
                    flxSales(Row, PriceCol) = Math.Round(CDec(flxSales(Row, PriceCol + 4)) / CDec(flxSales(Row, 4)) / (1 - CDec(flxSales(Row, PriceCol + 1)) / 100), 4)
                End If
                CalcLineAmount(flxSales, Row, PriceCol)
            Case PriceCol + 2
                If flxSales(Row, PriceCol + 5) IsNot Nothing Then
                    Dim oTaxLine As clTaxLine = CType(flxSales(Row, PriceCol + 5), clTaxLine)
                    oTaxLine.InputTaxCode = CStr(flxSales(Row, PriceCol + 2))
                    flxSales(Row, PriceCol + 3) = If(oTaxLine.LineNotValid, 0D, oTaxLine.ReturnTotalTax)
                End If
            Case PriceCol + 3
                ' A typed amount replaces the tax of a single definition; with several, the
                ' tax detail (the cell's button) divides it.
                If flxSales(Row, PriceCol + 5) IsNot Nothing Then
                    Dim oTaxLine As clTaxLine = CType(flxSales(Row, PriceCol + 5), clTaxLine)
                    If oTaxLine.Count = 1 Then oTaxLine.DetailLine(0).EnterTaxAmount = CDec(flxSales(Row, PriceCol + 3))
                    flxSales(Row, PriceCol + 3) = oTaxLine.ReturnTotalTax
                End If
            Case Else
                Return False
        End Select
        Return True
    End Function

    ''' <summary>
    ''' A recorded line's amount without tax (LineExc) and its tax (LineTax) from its tax object where
    ''' tax is set up (the amount as entered may include taxes; otherwise they stay as given); gives
    ''' the tax object to store (DBNull when none).
    ''' </summary>
    Friend Function LineTaxObject(ByVal objTaxLine As Object, ByVal TaxNotSetup As Boolean, ByRef LineExc As Decimal, ByRef LineTax As Decimal) As Object
        If TaxNotSetup Or objTaxLine Is Nothing Then Return DBNull.Value
        Dim oTaxLine As clTaxLine = CType(objTaxLine, clTaxLine)
        LineExc = oTaxLine.ReturnSubTotal
        LineTax = oTaxLine.ReturnTotalTax
        Return TaxObjectSerialize(oTaxLine)
    End Function

    ''' <summary>
    ''' Shows the document's totals from its lines (the amount in TotalCol, the tax object beside
    ''' it) and its discount; Locked (a recorded document) keeps the discount % from being changed.
    ''' </summary>
    Friend Sub ShowTotals(ByVal flxSales As C1FlexGrid, ByVal TotalCol As Integer, ByVal TaxNotSetup As Boolean, ByVal Locked As Boolean, ByVal nudDiscountPerc As NumericUpDown, _
                          ByVal nudSubTotal As NumericUpDown, ByVal nudDiscount As NumericUpDown, ByVal nudDiscountVAT As NumericUpDown, ByVal nudVAT As NumericUpDown, ByVal nudTotal As NumericUpDown)
        Dim cTotal As Decimal = 0
        Dim cDisc As Decimal = 0
        Dim cDiscVAT As Decimal = 0
        Dim cTotTax As Decimal = 0
        Dim rowaffected As Integer
        Dim tamount As clTaxLine
        ' Row 0 is the header.
        For rowaffected = 1 To flxSales.Rows.Count - 1
            ' Without tax setup or a tax line object beside the total, only the total is added and
            ' no tax. An empty cell counts as 0.
            If TaxNotSetup <> True And flxSales(rowaffected, TotalCol + 1) IsNot Nothing Then
                tamount = CType(flxSales(rowaffected, TotalCol + 1), clTaxLine)
                cTotal = cTotal + tamount.ReturnSubTotal
                cTotTax = cTotTax + tamount.ReturnTotalTax
            Else
                cTotal = cTotal + CDec(flxSales(rowaffected, TotalCol))
            End If
        Next

        If nudDiscountPerc.Value > 0 Then
            ' At 100% the subtotal is negated exactly, with no rounding step.
            If nudDiscountPerc.Value = 100 Then
                cDisc = cTotal * -1
            Else
                ' Math.Round on Decimal rounds half to even. A 123.45 subtotal at 10% gives
                ' 12.345, which rounds to 12.34, so cDisc is -12.34.
                cDisc = Math.Round(cTotal * (nudDiscountPerc.Value / 100), 2) * -1
            End If
        End If

        ' The subtotal shows the total before discount, and the discount is stored as a
        ' negative. A value outside a NumericUpDown's Minimum/Maximum throws, which lands in
        ' the caller's Catch and clears the form.
        nudSubTotal.Value = cTotal
        nudDiscount.Value = cDisc

        If nudDiscountPerc.Value > 0 Then
            cTotal = cTotal + (Math.Round(cTotal * (nudDiscountPerc.Value / 100), 2) * -1)
            ' Tax is discounted by the same percentage but rounded on its own. With 24.69 tax
            ' at 10%, 2.469 rounds to 2.47, leaving 22.22. The total becomes 111.11 + 22.22 =
            ' 133.33.
            cDiscVAT = Math.Round(cTotTax * (nudDiscountPerc.Value / 100), 2) * -1
            cTotTax = cTotTax + cDiscVAT
        End If
        nudDiscountVAT.Value = cDiscVAT

        nudVAT.Value = cTotTax

        nudTotal.Value = cTotal + cTotTax

        ' Discount percent can be edited only with a nonzero subtotal and while btnAdjust is
        ' disabled.
        If nudSubTotal.Value <> 0 And Locked = False Then
            nudDiscountPerc.Enabled = True
        Else
            nudDiscountPerc.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Spell checks the description being edited, when spell checking is on.
    ''' </summary>
    Friend Sub SpellCheckEditor(ByVal owner As Form, ByVal flxSales As C1FlexGrid, ByVal C1SpellChecker1 As C1.Win.C1SpellChecker.C1SpellChecker)
        Try
            If PL_CurrentSpellCheckDictionary <> PL_SpellCheckMode.None Then
                ' Editors that are not text boxes get no spell checking.
                Dim textbox As TextBoxBase = TryCast(flxSales.Editor, TextBoxBase)
                If textbox IsNot Nothing Then
                    C1SpellChecker1.SetSpellChecking(textbox, True)
                End If
            End If
        Catch ex As Exception
            ' If spell checking cannot be attached, the edit is ended.
            flxSales.FinishEditing()
            ErrorDialog.Show(ex, owner)
        End Try
    End Sub

    ''' <summary>
    ''' The item picker for the kind of part the user's sales entry mode asks for.
    ''' </summary>
    Friend Function NewInvPicker(ByVal AutoSearch As String) As frmInvPicker
        Select Case PL_UserSettings.SalesEntryMode
            Case PL_PurchSalesModeType.StockControl
                Return New frmInvPicker(frmInvPicker.InvTypeFind.Item, "", AutoSearch)
            Case PL_PurchSalesModeType.AdvancedServiceJobs
                Return New frmInvPicker(frmInvPicker.InvTypeFind.Service, "", AutoSearch)
            Case PL_PurchSalesModeType.Journal
                Return New frmInvPicker(frmInvPicker.InvTypeFind.Journal, "", AutoSearch)
            Case Else
                Return New frmInvPicker(frmInvPicker.InvTypeFind.ItemServiceAndJournal, "", AutoSearch)
        End Select
    End Function

    ''' <summary>
    ''' Fills the price picker with the part's price lists, in the document's currency; False (the
    ''' error shown) when they could not be read.
    ''' </summary>
    Friend Function LoadPrices(ByVal owner As Form, ByVal frmPrices As frmSalesPrice, ByVal PartNumber As String, ByVal strCustCurrencyCode As String, ByVal nudExchange As NumericUpDown) As Boolean
        Try
            If cn.State <> ConnectionState.Open Then
                cn.Open()
            End If
            ' Highest selling price first.
            Dim cmdPrice As New SqlClient.SqlCommand("SELECT strPricelist, decSelling FROM tblInvPrice WHERE (strPartNumber = @SQPart) ORDER BY decSelling DESC", cn)
            cmdPrice.Parameters.AddWithValue("@SQPart", PartNumber)
            Using drPrice As SqlClient.SqlDataReader = cmdPrice.ExecuteReader
                Dim lvItem As ListViewItem
                While drPrice.Read
                    lvItem = frmPrices.lvwPrices.Items.Add(CStr(drPrice.Item(0)))
                    ' StrComp with CompareMethod.Text ignores case, so currency codes
                    ' differing only in case count as home currency.
                    If PL_MulticurrencyEnabled = True And StrComp(strCustCurrencyCode, PL_HomeCurrencyCode, CompareMethod.Text) <> 0 Then
                        Dim decForeign As Decimal = CDec(drPrice(1))
                        ' A zero rate is replaced by 1 in the control itself, so the
                        ' form's exchange rate changes too, not just this division.
                        If nudExchange.Value = 0 Then
                            nudExchange.Value = 1
                        End If
                        ' The stored price is divided by the rate and rounded to 2 places,
                        ' then shown with 4 decimals. 100.00 at a rate of 1.25 shows as
                        ' "80.0000".
                        decForeign = decForeign / nudExchange.Value
                        decForeign = Math.Round(decForeign, 2)
                        lvItem.SubItems.Add(Format(decForeign, "#,##0.0000"))
                    Else
                        lvItem.SubItems.Add(Format(CDec(drPrice(1)), "#,##0.0000"))
                    End If
                End While
                drPrice.Close()
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, owner)
            Return False
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then
                    cn.Close()
                End If
            Catch
            End Try
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The tax code chosen in the tax code picker ("" when none was).
    ''' </summary>
    Friend Function PickTaxCode(ByVal owner As Form, ByVal oTaxCodes As clTaxCodes) As String
        Dim SelectLineTaxCode As Integer
        Dim TaxItem As ListViewItem
        Using frmTax As New frmTaxCodePicker
            For SelectLineTaxCode = 0 To oTaxCodes.Count - 1
                TaxItem = frmTax.lvwTaxCode.Items.Add(oTaxCodes.Code(SelectLineTaxCode).Code)
                TaxItem.SubItems.Add(oTaxCodes.Code(SelectLineTaxCode).Description)
            Next
            If frmTax.ShowDialog(owner) <> DialogResult.OK Then Return ""
            Return frmTax.lvwTaxCode.SelectedItems(0).Text
        End Using
    End Function

    ''' <summary>
    ''' Shows a line's tax detail (the line's amount given); True when the amounts entered there were
    ''' taken into its tax object.
    ''' </summary>
    Friend Function EditTaxDetail(ByVal owner As Form, ByVal LineAmount As Decimal, ByVal TaxDetail As clTaxLine) As Boolean
        Dim SelectDetails As Integer
        Dim SelectLines As Integer
        Dim rowTaxLine As C1.Win.C1FlexGrid.Row
        Using frmTaxDetail As New frmTaxLine(LineAmount)
            For SelectDetails = 0 To TaxDetail.Count - 1
                rowTaxLine = frmTaxDetail.flxTaxLine.Rows.Add()
                rowTaxLine(0) = TaxDetail.DetailLine(SelectDetails).DefinitionName
                Select Case TaxDetail.DetailLine(SelectDetails).Status
                    Case PL_TaxStatus.Exempt
                        rowTaxLine(1) = "Exempt"
                    Case PL_TaxStatus.NonTaxable
                        rowTaxLine(1) = "Non Taxable"
                    Case PL_TaxStatus.Taxable
                        rowTaxLine(1) = "Taxable"
                End Select
                rowTaxLine(2) = TaxDetail.DetailLine(SelectDetails).Rate
                rowTaxLine(3) = TaxDetail.DetailLine(SelectDetails).Included
                rowTaxLine(4) = TaxDetail.DetailLine(SelectDetails).ItemIsExempt
                rowTaxLine(5) = TaxDetail.DetailLine(SelectDetails).SourceIsExempt
                rowTaxLine(6) = TaxDetail.DetailLine(SelectDetails).ReturnTaxAmount
            Next
            If frmTaxDetail.ShowDialog(owner) <> DialogResult.OK Then Return False
            For SelectLines = 0 To TaxDetail.Count - 1
                ' Grid row SelectLines + 1 assumes one fixed row ahead of the appended
                ' detail rows, in the same order as DetailLine.
                TaxDetail.DetailLine(SelectLines).EnterTaxAmount = CDec(frmTaxDetail.flxTaxLine(SelectLines + 1, 6))
            Next
        End Using
        Return True
    End Function

    ''' <summary>
    ''' Each line's optional fields (the twelve grid columns from FirstCol) in the dialog's columns 2
    ''' to 13, taken back when the grid may be edited.
    ''' </summary>
    Friend Sub EditLineFields(ByVal owner As Form, ByVal flxSales As C1FlexGrid, ByVal FirstCol As Integer)
        Dim lstRows As New List(Of Integer)
        Using frmOpt As New frmOptDocLines(frmOptDocLines.LoadType.Sales)
            For iRow As Integer = 1 To flxSales.Rows.Count - 1
                If Len(CStr(flxSales(iRow, 1))) > 0 Then
                    lstRows.Add(iRow)
                    Dim rowOpt As C1.Win.C1FlexGrid.Row = frmOpt.flxOptional.Rows.Add()
                    rowOpt(0) = iRow
                    rowOpt(1) = flxSales(iRow, 1)
                    For i As Integer = 0 To 11
                        rowOpt(2 + i) = flxSales(iRow, FirstCol + i)
                    Next
                End If
            Next
            frmOpt.flxOptional.AllowEditing = flxSales.AllowEditing
            If frmOpt.ShowDialog(owner) <> DialogResult.OK Or Not flxSales.AllowEditing Then Exit Sub
            For i As Integer = 0 To lstRows.Count - 1
                For j As Integer = 0 To 11
                    flxSales(lstRows(i), FirstCol + j) = CStr(frmOpt.flxOptional(i + 1, 2 + j))
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Copies the lines ticked in the history of earlier documents (the customer's, to begin with)
    ''' onto the end of a sales grid: part, description, quantity, tax code and, where the item
    ''' allows its price to change, the price. AfterEdit completes a line after a cell was set.
    ''' </summary>
    Friend Sub CopyHistoryLines(ByVal owner As Form, ByVal ViewType As frmPurchasesCopySO.TranType, ByVal CustNumber As String, ByVal flxSales As C1FlexGrid, ByVal PriceCol As Integer, _
                                ByVal TaxNotSetup As Boolean, ByVal AfterEdit As Action(Of Integer, Integer))
        If Len(CustNumber) = 0 Then
            MessageBox.Show("Please select a " & PL_NameCustomer & " first.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Using frmCopy As New frmPurchasesCopySO(ViewType)
            frmCopy.txtName.Text = CustNumber
            If frmCopy.ShowDialog(owner) <> DialogResult.OK Then Exit Sub
            For i As Integer = 1 To frmCopy.flxCopySO.Rows.Count - 1
                If frmCopy.flxCopySO(i, 3) IsNot Nothing AndAlso CBool(frmCopy.flxCopySO(i, 3)) Then
                    ' The blank last row takes the line, then a new blank row follows it.
                    Dim intRow As Integer = flxSales.Rows.Count - 1
                    If Len(CStr(flxSales(intRow, 1))) > 0 Then
                        flxSales.Rows.Count += 1
                        intRow += 1
                    End If
                    flxSales(intRow, 1) = CStr(frmCopy.flxCopySO(i, 4))
                    AfterEdit(1, intRow)
                    If Len(CStr(flxSales(intRow, 1))) = 0 Then Continue For
                    flxSales(intRow, 3) = CStr(frmCopy.flxCopySO(i, 12))
                    flxSales(intRow, 4) = CDec(frmCopy.flxCopySO(i, 6))
                    If CBool(flxSales(intRow, PriceCol + 7)) Then flxSales(intRow, PriceCol) = CDec(frmCopy.flxCopySO(i, 7))
                    If Not TaxNotSetup Then
                        flxSales(intRow, PriceCol + 2) = CStr(frmCopy.flxCopySO(i, 8))
                        AfterEdit(PriceCol + 2, intRow)
                    End If
                    AfterEdit(4, intRow)
                End If
            Next
        End Using
    End Sub

#End Region

End Module
End Namespace
