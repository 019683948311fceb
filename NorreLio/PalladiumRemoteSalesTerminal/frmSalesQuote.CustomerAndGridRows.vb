' Shows the chosen customer's address and delivery locations on the sales quote form, and keeps a
' blank entry row at the foot of the sales grid. SetCustomer first loads the combos, then writes
' the customer's address fields into a read-only box, then fills the delivery locations and picks
' a default, whose change handler displays the ship-to address. Grid edits and row deletions lead
' back to totals recalculation and to ValidateGridAddNewIfNeeded.
Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Tax

Namespace PalladiumRemoteSalesTerminal
Partial Public Class frmSalesQuote
    Inherits System.Windows.Forms.Form

    Private oTaxCodes As clTaxCodes
    ''' <summary>
    ''' Passed to ShowDeliveryAddress on every delivery-location change.
    ''' </summary>
    Private blnDontCalcTotals As Boolean

    Friend Sub SetCustomer(ByVal LoadCombosButDontSet As Boolean)

        Call RetrieveCustomerSettings(LoadCombosButDontSet)

        Try
            ' The shared connection is opened only if needed, and the Finally block closes it
            ' whatever happens.
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim strAddy As String = ""

            Dim cmC As New SqlCommand("SELECT strCustDesc, strStreet1, strStreet2, strCity, strProvince, strPostal, strCountry FROM tblCustomers WHERE strCustName = @SQCustID", cn)
            cmC.Parameters.AddWithValue("@SQCustID", txtCustNumber.Text)

            Using drC As SqlDataReader = cmC.ExecuteReader


                ' A non-empty description restarts strAddy, so the last matching row wins. For
                ' example, street "12 Main", city "Oslo", empty province and postal "0150" give
                ' "12 Main", a line break, then "Oslo  0150".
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

            txtCustomerInfo.Text = strAddy
            txtCustomerInfo.ReadOnly = True


        Catch ex As Exception
            ' Any failure, such as CStr on a null column, clears both boxes and skips loading the
            ' locations.
            txtCustNumber.Clear()
            txtCustomerInfo.Clear()
            Exit Sub
        Finally
            Try : If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

        Call RetrieveCustomerLocations()

        ' The second entry is preferred when there are two or more. Setting SelectedIndex raises
        ' SelectedIndexChanged, which shows the address.
        If cboDelLocations.Items.Count > 1 Then
            cboDelLocations.SelectedIndex = 1
        Else
            cboDelLocations.SelectedIndex = 0
        End If

        cboDelLocations.Enabled = True


    End Sub

    Private Sub RetrieveCustomerLocations()
        LoadDeliveryLocations(cboDelLocations, txtCustNumber.Text)
    End Sub

    Private Sub cboDelLocations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDelLocations.SelectedIndexChanged
        ShowDeliveryAddress(Me, cboDelLocations, txtCustNumber.Text, txtShipTo, blnDontCalcTotals)
    End Sub

    Private Sub ResetDateCombo()

        Dim datMin As New DateTime(1990, 1, 1)
        Dim datMax As New DateTime(2030, 1, 1)

        Me.dtpDocDate.MinDate = datMin
        Me.dtpDocDate.MaxDate = datMax
        Me.dtpReqDate.MinDate = datMin

    End Sub

    Friend Sub ValidateGridAddNewIfNeeded()

        ' Totals are recalculated before the check, even when no row gets added.
        Call CalcTotals()

        ' Row 0 is the header. CStr of an empty cell gives "", so any row missing column 1, 4 or 3 (the description)
        ' stops here. Column 10 is checked only when tax is set up.
        For i As Integer = 1 To flxSales.Rows.Count - 1
            If (Len(CStr(flxSales(i, 1))) = 0) Or (Len(CStr(flxSales(i, 4))) = 0) Then Exit Sub
            If Len(CStr(flxSales(i, 3))) = 0 Then Exit Sub
            If (Len(CStr(flxSales(i, 10))) = 0) And (oTaxCodes.TaxNotSetup = False) Then Exit Sub

        Next

        ' Reached only when every data row is complete, or when there is only the header. The new
        ' row is scrolled into view.
        flxSales.Rows.Count += 1
        flxSales.ShowCell(flxSales.Rows.Count - 1, 0)

    End Sub


    Private Sub flxSales_AfterDeleteRow(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.AfterDeleteRow
        Call ValidateGridAddNewIfNeeded()
        CalcTotals()
    End Sub

    Private Sub flxSales_AfterEdit(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles flxSales.AfterEdit

        ' Passes the column first and the row second.
        FlxAfterEdit(e.Col, e.Row)

    End Sub


End Class
End Namespace
