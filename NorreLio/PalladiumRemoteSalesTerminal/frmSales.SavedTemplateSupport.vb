' Turns a saved order document into a new, editable sales document, and builds a dataset of the
' current document for other code to use. LoadDocumentForConversion reads the header into the form
' controls and the detail lines into flxSales in one pass while the connection is open. It then
' gives the form a new document number and reloads customer settings. A second database pass
' refreshes each grid row from inventory and rebuilds its tax. uFillData queries by whatever
' txtDocNumber holds, so after a conversion it follows the newly assigned number.
Imports C1.Win.C1FlexGrid
Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common
Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSales
    Inherits System.Windows.Forms.Form

#Region "Internal Properties"

#Region "Form Locks"

#End Region

#Region "Tax Related Objects"


#End Region

#End Region

#Region "Saved Template Support Functions"

    ''' <summary>
    ''' Runs in three stages: it loads the header and lines, then re-reads inventory and tax per
    ''' row, then enables the controls and calculates totals. Either database stage that fails shows
    ''' the error, clears the form and returns before the later stages run.
    ''' </summary>
    Private Sub LoadDocumentForConversion(ByVal DocNumber As String)
        ' Set when any loaded line has a zero price in the price column in use, and checked only
        ' at the end to show a warning.
        Dim bln2ndCheksArePresent As Boolean = False
        ' Read from header column 20, this flag picks which column set the figures come from. For
        ' example, header totals come from columns 10 to 12 when it is false and 21 to 23 when it
        ' is true, and line price and tax columns switch the same way.
        Dim blnDocIsVAT2nd As Boolean = False
        Dim drTemp As SqlDataReader
        Dim rMain As C1.Win.C1FlexGrid.Row

        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Both flags are raised before any control is written and lowered again after the
            ' load. blnDontCalcTotals is also reset in the error path, and totals are calculated
            ' once by the explicit CalcTotals call at the end.
            blnDontCalcTotals = True
            blnPosted = True
            ' Keeps only the fixed header row, so loaded lines start at row 1, which is where the
            ' later loops begin.
            flxSales.Rows.Count = 1
            Dim sqlCommand As New SqlCommand("SELECT * FROM tblOrderDoc WHERE strOrdDocID = @SQDocNumber", cn)
            ' Lines with nothing remaining are left out, so a partly delivered order brings over
            ' only its open lines, in line-number order.
            Dim sqlCommand2 As New SqlCommand("SELECT * FROM tblOrderDocDT WHERE strOrdDocID = @SQDocNumber AND decQtyRemaining <> 0 ORDER BY intLineNo", cn)
            sqlCommand.Parameters.AddWithValue("@SQDocNumber", DocNumber)
            sqlCommand2.Parameters.AddWithValue("@SQDocNumber", DocNumber)


            Using sqlReader As SqlDataReader = sqlCommand.ExecuteReader
                ' The result of Read is not checked, so a missing document makes the first column
                ' access throw, and the outer Catch then clears the form.
                sqlReader.Read()
                blnDocIsVAT2nd = sqlReader(20)

                txtDocNumber.Text = sqlReader(0)
                txtCustNumber.Text = sqlReader(6)
                txtCustomerInfo.Text = sqlReader(7)
                txtShipTo.Text = sqlReader(8)
                txtReference.Text = sqlReader(9)

                If blnDocIsVAT2nd = False Then
                    nudSubTotal.Value = sqlReader(10)
                    nudVAT.Value = sqlReader(11)
                    nudTotal.Value = sqlReader(12)
                Else
                    nudSubTotal.Value = sqlReader(21)
                    nudVAT.Value = sqlReader(22)
                    nudTotal.Value = sqlReader(23)
                End If

                txtNotes.Text = sqlReader(13)

                If Not sqlReader.IsDBNull(17) Then
                    ' FindString matches by prefix and returns -1 when nothing matches, which
                    ' leaves the list with no selection.
                    cboSalesPerson.SelectedIndex = cboSalesPerson.FindString(sqlReader(17))
                Else
                    cboSalesPerson.SelectedIndex = -1
                End If

                txtAddInfo.Text = sqlReader(18)
                nudExchange.Value = sqlReader(24)
                cboTerms.SelectedIndex = cboTerms.FindStringExact(sqlReader(25))
                If Not sqlReader.IsDBNull(26) Then
                    ' Item 0 is skipped, and the first four characters of each other item are
                    ' parsed as a number and compared with column 26. For example, an item
                    ' starting "0012" matches 12. If several items match, the last one stays
                    ' selected; a null column selects item 0.
                    For x As Int32 = 1 To cboDepartment.Items.Count - 1
                        If CInt(Mid(CStr(cboDepartment.Items(x)), 1, 4)) = CInt(sqlReader(26)) Then
                            cboDepartment.SelectedIndex = x
                        End If
                    Next
                Else
                    cboDepartment.SelectedIndex = 0
                End If

                ' FindStringExact returns -1 for a value that is not in the list, which clears
                ' that field instead of failing.
                cboField1.SelectedIndex = cboField1.FindStringExact(sqlReader(27))
                cboField2.SelectedIndex = cboField2.FindStringExact(sqlReader(28))
                cboField3.SelectedIndex = cboField3.FindStringExact(sqlReader(29))
                cboField4.SelectedIndex = cboField4.FindStringExact(sqlReader(30))
                cboField5.SelectedIndex = cboField5.FindStringExact(sqlReader(31))
                cboField6.SelectedIndex = cboField6.FindStringExact(sqlReader(32))
                cboField7.SelectedIndex = cboField7.FindStringExact(sqlReader(33))
                cboField8.SelectedIndex = cboField8.FindStringExact(sqlReader(34))
                cboField9.SelectedIndex = cboField9.FindStringExact(sqlReader(35))
                cboField10.SelectedIndex = cboField10.FindStringExact(sqlReader(36))
                cboField11.SelectedIndex = cboField11.FindStringExact(sqlReader(37))
                cboField12.SelectedIndex = cboField12.FindStringExact(sqlReader(38))
                dtpField13.Value = sqlReader(42)
                dtpField14.Value = sqlReader(43)

                nudDiscountPerc.Value = sqlReader(44)
                If blnDocIsVAT2nd = False Then
                    nudDiscount.Value = sqlReader(45)
                Else
                    nudDiscount.Value = sqlReader(46)
                End If
                If Not sqlReader.IsDBNull(49) Then
                    cboStatusType.SelectedIndex = cboStatusType.FindString(sqlReader(49))
                Else
                    cboStatusType.SelectedIndex = -1
                End If

                chkBookmark.Checked = sqlReader(50)

                If Not sqlReader.IsDBNull(51) Then
                    cboCNReason.SelectedIndex = cboCNReason.FindString(sqlReader(51))
                Else
                    cboCNReason.SelectedIndex = -1
                End If

                ' The header reader is closed here so the connection has no open reader when
                ' sqlCommand2 executes.
                sqlReader.Close()

                'Now write the detail lines.
            End Using

            ' Painting is turned off while rows are added and is turned back on in Finally, even
            ' on error.
            flxSales.Redraw = False

            drTemp = sqlCommand2.ExecuteReader
            Using drTemp
                Do While drTemp.Read
                    ' A line flagged in column 44 is not added to the grid; only its VAT goes to
                    ' nudDiscountVAT. Every ordinary line sets that control back to 0 further
                    ' down, so the value is kept only when the flagged line is read after the last
                    ' ordinary line.
                    If CBool(drTemp(44)) = True Then
                        If blnDocIsVAT2nd = False Then
                            nudDiscountVAT.Value = drTemp(11)
                        Else
                            nudDiscountVAT.Value = drTemp(20)
                        End If

                    Else

                        ' Grid columns 4 and 15 both start from source column 6, and column 14
                        ' takes source column 5.
                        rMain = flxSales.Rows.Add
                        rMain.Item(0) = CInt(drTemp(1))
                        rMain.Item(1) = CStr(drTemp(2))
                        rMain.Item(2) = CStr(drTemp(3))
                        rMain.Item(3) = CStr(drTemp(4))
                        rMain.Item(4) = CDec(drTemp(6))
                        rMain.Item(14) = CDec(drTemp(5))
                        rMain.Item(15) = CDec(drTemp(6)) 'original quantity
                        rMain.Item(5) = CStr(drTemp(7))
                        rMain.Item(12) = CInt(drTemp(8))

                        If blnDocIsVAT2nd = False Then
                            rMain.Item(6) = CDec(drTemp(12))
                            ' A zero price does not stop the load; it only marks the document so
                            ' the warning shows at the end.
                            If CDec(drTemp(12)) = 0 Then
                                bln2ndCheksArePresent = True
                            End If
                        Else
                            rMain.Item(6) = CDec(drTemp(21))
                            If CDec(drTemp(21)) = 0 Then
                                bln2ndCheksArePresent = True
                            End If
                        End If
                        If Not drTemp.IsDBNull(14) Then rMain.Item(8) = CStr(drTemp(14)) Else rMain.Item(8) = ""

                        If blnDocIsVAT2nd = False Then
                            rMain.Item(9) = CDec(drTemp(11)) 'return vat
                            rMain.Item(10) = CDec(drTemp(13))
                        Else
                            rMain.Item(9) = CDec(drTemp(20)) 'return vat
                            rMain.Item(10) = CDec(drTemp(22))
                        End If

                        ' A stored tax object that fails to deserialize is skipped, which leaves
                        ' column 11 empty so the second pass builds a new tax line for the row.
                        ' Any other error is rethrown to the outer Catch.
                        If Not drTemp.IsDBNull(15) Then
                            Try
                                rMain.Item(11) = Tax.TaxObjectDeserialize(drTemp(15))
                            Catch ex As System.Runtime.Serialization.SerializationException

                            Catch ex2 As Exception
                                Throw ex2
                            End Try

                        End If


                        rMain.Item(16) = CStr(drTemp(23))
                        rMain.Item(17) = CStr(drTemp(24))
                        rMain.Item(18) = CStr(drTemp(25))
                        rMain.Item(19) = CStr(drTemp(26))
                        rMain.Item(20) = CStr(drTemp(27))
                        rMain.Item(21) = CStr(drTemp(28))
                        rMain.Item(22) = CStr(drTemp(29))
                        rMain.Item(23) = CStr(drTemp(30))
                        rMain.Item(24) = CStr(drTemp(31))
                        rMain.Item(25) = CStr(drTemp(32))
                        rMain.Item(26) = CStr(drTemp(33))
                        rMain.Item(27) = CStr(drTemp(34))
                        rMain.Item(28) = CStr(drTemp(35))
                        rMain.Item(29) = CStr(drTemp(36))
                        rMain.Item(30) = CStr(drTemp(37))
                        rMain.Item(31) = CStr(drTemp(38))
                        rMain.Item(32) = CStr(drTemp(39))
                        rMain.Item(33) = CStr(drTemp(40))

                        rMain.Item(7) = CDec(drTemp(41))

                        If blnDocIsVAT2nd = False Then
                            rMain.Item(34) = CDec(drTemp(42))
                        Else
                            rMain.Item(34) = CDec(drTemp(43))
                        End If

                        rMain.Item(35) = False
                        ' Column 37 is source column 5 multiplied by column 45, rounded to 4
                        ' places with Math.Round's default round-half-to-even. For example, 3 ×
                        ' 1.23456 = 3.70368, which becomes 3.7037.
                        rMain.Item(37) = Math.Round((CDec(drTemp(5)) * CDec(drTemp(45))), 4)
                        rMain.Item(38) = CStr(drTemp(46))

                        nudDiscountVAT.Value = 0

                    End If
                Loop
                drTemp.Close()
            End Using

        Catch ex As Exception
            blnDontCalcTotals = False
            ErrorDialog.Show(ex, Me)
            ClearForm(True)
            Exit Sub
        Finally
            Try
                ' Errors while closing are ignored, so the original error reported in Catch is the
                ' one the user sees.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try
            flxSales.Redraw = True
        End Try
        blnDontCalcTotals = False
        blnPosted = False
        ' The loaded number is replaced by a fresh one, so the form now holds a new document with
        ' the old one's content.
        txtDocNumber.Text = GetNextDocNumber(0)
        RetrieveCustomerSettings(True)
        RetrieveCustomerLocations()
        cboDelLocations.Enabled = True
        txtShipTo.ReadOnly = False
        cmdCustLookup.Enabled = False

        're-calc VAT on this document.

        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            flxSales.Redraw = False
            flxSales.AllowAddNew = False

            For x As Int32 = 1 To flxSales.Rows.Count - 1
                Dim command3 As New SqlCommand("SELECT intType,bitAllowPriceChg,decSellFromStock FROM tblInv WHERE strPartNumber = @SQPart", cn)
                ' The part number is typed as NVarChar so it is compared as Unicode text against
                ' tblInv.
                command3.Parameters.AddWithValue("@SQPart", CStr(flxSales.Item(x, 1))).SqlDbType = SqlDbType.NVarChar
                Using SQLReader As SqlDataReader = command3.ExecuteReader(CommandBehavior.SingleRow)
                    ' Read's result is ignored and HasRows decides the outcome. A part no longer
                    ' in tblInv throws InventoryNotFoundException, which abandons the whole
                    ' conversion through the Catch below.
                    SQLReader.Read()
                    If SQLReader.HasRows = True Then
                        flxSales.Item(x, 12) = CInt(SQLReader(0))
                        flxSales.Item(x, 13) = CBool(SQLReader(1))
                        flxSales.Item(x, 39) = CDec(SQLReader(2))
                    Else
                        Throw New InventoryNotFoundException("Item Not Found: " & CStr(flxSales.Item(x, 1)))
                    End If

                    SQLReader.Close()
                End Using


                ' When tax is not set up, the row's tax code is blanked and the stored tax amount
                ' in column 9 is left as loaded.
                If oTaxCodes.TaxNotSetup = False Then
                    If flxSales.Item(x, 11) IsNot Nothing Then
                        Dim oTaxLine As Tax.clTaxLine = flxSales.Item(x, 11)
                        ' A deserialized tax line that reports itself invalid keeps the tax amount
                        ' stored on the document instead of its own total.
                        If oTaxLine.LineNotValid = False Then
                            flxSales.Item(x, 9) = oTaxLine.ReturnTotalTax
                        End If
                    Else 'no tax calc yet.
                        ' When a row has no tax object, a new one is built from the tax codes, the
                        ' customer exemptions and this part's exemptions in tblInvEx, using the
                        ' row's tax code and line amount.
                        Dim oTaxExemptions As New Tax.clTaxExemptions
                        Dim oTaxLine As Tax.clTaxLine
                        Dim cmdREC As New SqlCommand("SELECT strTaxName FROM tblInvEx WHERE strPartNumber = @SQPart", cn)
                        cmdREC.Parameters.AddWithValue("@SQPart", CStr(flxSales.Item(x, 1)))
                        Using drExempt As SqlDataReader = cmdREC.ExecuteReader
                            Do While drExempt.Read
                                oTaxExemptions.Add(CStr(drExempt(0)))
                            Loop
                            drExempt.Close()
                        End Using
                        oTaxLine = New Tax.clTaxLine(oTaxCodes, oCustomerExemptions, oTaxExemptions)
                        oTaxLine.InputTaxCode = flxSales.Item(x, 8)
                        oTaxLine.InputLineAmount = flxSales.Item(x, 10)
                        flxSales.Item(x, 11) = oTaxLine 'copy the tax object into the low-order document line

                        ' With exactly one tax detail and a nonzero stored tax, the stored amount
                        ' is entered into that detail, so the total reproduces the saved figure
                        ' rather than a fresh calculation. With zero or several details, the
                        ' computed total replaces column 9.
                        If oTaxLine.Count = 1 And CDec(flxSales.Item(x, 9)) <> 0 Then ' only one detail line.
                            oTaxLine.DetailLine(0).EnterTaxAmount = flxSales.Item(x, 9)
                            flxSales.Item(x, 9) = oTaxLine.ReturnTotalTax
                        Else
                            flxSales.Item(x, 9) = oTaxLine.ReturnTotalTax
                        End If
                    End If
                Else
                    flxSales.Item(x, 8) = ""
                End If
            Next
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
            ClearForm(True)
            Exit Sub
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch

            End Try
            flxSales.Redraw = True
        End Try

        ' Runs after the connection is closed, replaying the grid's after-edit handling for column
        ' 4 on every loaded row.
        For x As Int32 = 1 To flxSales.Rows.Count - 1
            FlxAfterEdit(4, x)
        Next

        ValidateGridAddNewIfNeeded()
        cboTerms.Enabled = True
        cboDepartment.Enabled = PL_DepartmentsEnabled
        nudExchange.Enabled = True
        cmdExchange.Enabled = True
        cboField1.Enabled = True
        cboField2.Enabled = True
        cboField3.Enabled = True
        cboField4.Enabled = True
        cboField5.Enabled = True
        cboField6.Enabled = True
        cboField7.Enabled = True
        cboField8.Enabled = True
        cboField9.Enabled = True
        cboField10.Enabled = True
        cboField11.Enabled = True
        cboField12.Enabled = True
        dtpField13.Enabled = True
        dtpField14.Enabled = True
        flxSales.AllowDelete = True
        flxSales.AllowEditing = True
        flxSales.AutoSizeRows()
        chkBookmark.Enabled = True
        ' Totals are calculated once here, after every row has its tax and the suppression flag is
        ' off.
        CalcTotals()
        If bln2ndCheksArePresent = True Then MessageBox.Show("Warning: Some items on document have zero selling price.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Fills a dsSales with three tables: the customer, matched by strCustName against
    ''' txtCustNumber; the header; and the lines for txtDocNumber. Lines flagged as discount tax are
    ''' excluded, unlike in the conversion load, and lines with no remaining quantity are included.
    ''' The connection is not opened here; SqlDataAdapter.Fill opens and then closes a connection it
    ''' finds closed.
    ''' </summary>
    Private Function uFillData() As dsSales
        Try
            Dim ds As New dsSales
            Dim comDoc As New SqlCommand("SELECT * FROM tblOrderDoc WHERE strOrdDocID = @SQDocNumber", cn)
            comDoc.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
            Dim comDT As New SqlCommand("SELECT * FROM tblOrderDocDT WHERE strOrdDocID = @SQDocNumber AND tblOrderDocDT.bitDiscountTax = 0 ORDER BY intLineNo", cn)
            comDT.Parameters.AddWithValue("@SQDocNumber", txtDocNumber.Text)
            Dim comCust As New SqlCommand("SELECT * FROM tblCustomers WHERE strCustName = @SQCustName", cn)
            comCust.Parameters.AddWithValue("@SQCustName", txtCustNumber.Text)
            Dim daDoc As New SqlDataAdapter(comDoc)
            Dim daDT As New SqlDataAdapter(comDT)
            Dim daCust As New SqlDataAdapter(comCust)

            'get the customers details
            daCust.Fill(ds, "tblCustomers")
            daDoc.Fill(ds, "tblOrderDoc")
            daDT.Fill(ds, "tblOrderDocDT")

            Return ds
        Catch ex As Exception
            Throw ex
        End Try
    End Function


#End Region

End Class
End Namespace
