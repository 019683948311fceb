Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSalesQuote
    Inherits System.Windows.Forms.Form

    Friend WithEvents cboField11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboField1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblField12 As System.Windows.Forms.Label
    Friend WithEvents lblField11 As System.Windows.Forms.Label
    Friend WithEvents lblField10 As System.Windows.Forms.Label
    Friend WithEvents lblField9 As System.Windows.Forms.Label
    Friend WithEvents lblField8 As System.Windows.Forms.Label
    Friend WithEvents lblField7 As System.Windows.Forms.Label
    Friend WithEvents lblField6 As System.Windows.Forms.Label
    Friend WithEvents lblField5 As System.Windows.Forms.Label
    Friend WithEvents lblField4 As System.Windows.Forms.Label
    Friend WithEvents lblField3 As System.Windows.Forms.Label
    Friend WithEvents lblField2 As System.Windows.Forms.Label
    Friend WithEvents lblField1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lblTerms As System.Windows.Forms.Label
    Friend WithEvents lblDepartment As System.Windows.Forms.Label
    Friend WithEvents cmdExchange As System.Windows.Forms.Button
    Friend WithEvents cboDepartment As System.Windows.Forms.ComboBox
    Friend WithEvents lblExchange As System.Windows.Forms.Label
    Friend WithEvents cboTerms As System.Windows.Forms.ComboBox
    Friend WithEvents nudExchange As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblMarkMarg As System.Windows.Forms.Label
    Friend WithEvents nudTotalMarkup As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudTotalCost As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtCustNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdCustLookup As System.Windows.Forms.Button
    Friend WithEvents cboDelLocations As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOptional As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuOptional As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stsCompany As System.Windows.Forms.StatusStrip
    Friend WithEvents tslStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslCoName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnPrev As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNext As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents C1SpellChecker1 As C1.Win.C1SpellChecker.C1SpellChecker
    Friend WithEvents lblDocType As System.Windows.Forms.Label
    Friend WithEvents cmsInsertDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertRowAboveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents nudDiscountPerc As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudDiscount As System.Windows.Forms.NumericUpDown
    Friend WithEvents mnuTransferAR As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuSalesQuote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileTransferSQ As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileTransferSO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nudDiscountVAT As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboStatusType As System.Windows.Forms.ComboBox
    Friend WithEvents btnLocation As System.Windows.Forms.Button
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tsbHistory As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsbSalesOrderHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents infoProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents errorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator

    ''' <summary>
    ''' Warns before a quote with entered lines is thrown away. The check runs only while blnPosted
    ''' is False, so once the transaction is posted the form closes without a prompt. Any error
    ''' raised during the check is caught below, and the close then goes ahead without a prompt.
    ''' </summary>
    Private Sub frmSales_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        '==================================================================================================================================
        'Purpose:   Close the sales quote form
        'Parameters: sender As Object - EventSender, e As System.Windows.Forms.FormClosingEventArgs - Form Closing Event arguments
        'Returns:   Nothing 
        'Notes:     None
        '==================================================================================================================================
        Try
            'Line updates pending
            If Not blnPosted Then
                ' Row 0 is skipped and treated as the grid header. A line counts as entered only
                ' when column 1 holds a code. An empty cell gives length 0 and is passed over.
                ' With no data rows the loop does not run and the form closes without asking.
                For i As Integer = 1 To flxSales.Rows.Count - 1
                    'Found a line that has a code.
                    If Len(CStr(flxSales(i, 1))) > 0 Then
                        'Prompt user to save or discard
                        If MessageBox.Show("Are you sure you want to discard this transaction?", Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                            ' Setting Cancel keeps the form open with its lines intact. No is the
                            ' default button, so pressing Enter at the prompt keeps the work
                            ' rather than discarding it.
                            e.Cancel = True
                            ' Leave at once after cancelling, so the Exit For below is reached
                            ' only when the user chose Yes.
                            Exit Sub
                        End If
                        ' Only the first line with a code triggers the prompt, so the user is
                        ' asked once no matter how many lines are entered. Answering Yes leaves
                        ' the loop and lets the close go ahead, discarding every line.
                        Exit For
                    End If
                Next
            End If
        Catch
            'We are probably changing centers.  This error is trapped.
            'The form is closing via a FileClose event and its already gone.
        End Try
    End Sub

End Class

End Namespace
