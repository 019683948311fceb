Option Strict On
Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Settings

Namespace ObberenRemoteSalesTerminal
''' <summary>
''' The add/edit dialog of one customer. frmCustomers fills it and saves what it holds; this form
''' checks the entry and keeps the delivery locations and tax exemptions. OK saves; Add Another
''' (Retry), Next (Yes) and Previous (No) save and go on.
''' </summary>
Public Class frmCustomer

    Private Sub frmCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come from the PL_Name values rather than fixed text.
        Me.Text = PL_NameCustomer
        lblProv.Text = PL_NameStateProv & ":"
        lblPost.Text = PL_NamePostal & ":"
        lblVAT.Text = PL_NameBusinessNo & ":"
        lblSince.Text = PL_NameCustomer & " Since:"
        ' Columns 4 and 5 of the locations list hold province and postal code, the sub-items
        ' SetLocation fills at those indexes.
        lvwLocations.Columns(4).Text = PL_NameStateProv
        lvwLocations.Columns(5).Text = PL_NamePostal

        ' The optional fields carry the company's names; an empty name keeps "Field N".
        Dim lblFields() As Label = {Label27, Label28, Label29, Label30, Label31, Label32, Label33, Label34, Label35, Label36, Label37, Label38}
        Try
            ' Opens the shared connection only if it is not already open; the Finally closes it in
            ' any case, so the form leaves cn closed even when it arrived open.
            If cn.State <> ConnectionState.Open Then cn.Open()
            Using dr As SqlDataReader = New SqlCommand("SELECT strRec1, strRec2, strRec3, strRec4, strRec5, strRec6, strRec7, strRec8, strRec9, strRec10, strRec11, strRec12 FROM tblOptFields", cn).ExecuteReader
                ' Each row overwrites the labels, so if tblOptFields had several rows the last
                ' row's non-empty names would stand.
                Do While dr.Read
                    For i As Integer = 0 To 11
                        ' Column i names label i: strRec4 with the value Colour gives Label30 the
                        ' text Colour:. A NULL column makes CStr throw, the Catch shows the error,
                        ' and labels not yet reached keep their text.
                        If Len(CStr(dr.Item(i))) > 0 Then lblFields(i).Text = CStr(dr.Item(i)) & ":"
                    Next
                Loop
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' All four buttons run the same checks; only the DialogResult differs, and any failed check
    ''' returns with the dialog still open.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click, cmdAddAnother.Click, cmdNext.Click, cmdPrevious.Click
        'Validate
        If Len(Trim(txtCustNumber.Text)) = 0 Then
            MessageBox.Show(PL_NameCustomer & " Number is Required", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtCustNumber.Focus()
            Exit Sub
        End If
        ' Checked in the order general, invoice, statements; the first bad address takes the focus
        ' and stops the save.
        For Each txtMail As TextBox In New TextBox() {txtEmail, txtEmailInvoice, txtEmailStatements}
            ' An address may be left blank, but one that is entered must be valid.
            If Len(txtMail.Text) > 0 AndAlso mSysFunctions.IsEmailAddress(txtMail.Text) = False Then
                MessageBox.Show("The Email Address is not valid.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txtMail.Focus()
                Exit Sub
            End If
        Next

        ' The Handles list passes the clicked button as sender; anything else, here OK_Button,
        ' yields OK.
        If sender Is cmdAddAnother Then
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        ElseIf sender Is cmdNext Then
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        ElseIf sender Is cmdPrevious Then
            Me.DialogResult = Windows.Forms.DialogResult.No
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        ' Close after setting DialogResult returns that result to the ShowDialog caller.
        Me.Close()
    End Sub

    Private Sub cboCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCurrency.SelectedIndexChanged
        ' The codes list is parallel to the names list; the save reads the code.
        cboCurrencyCodes.SelectedIndex = cboCurrency.SelectedIndex
    End Sub

#Region " Delivery Locations "
    Private Sub cmdAddLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddLocation.Click
        Using frmLoc As New frmCustomerLocation
            If frmLoc.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' A new item has only its text sub-item, index 0.
            Dim lvItem As ListViewItem = lvwLocations.Items.Add(frmLoc.txtName.Text)
            ' Adds sub-items 1 to 7 so SetLocation can write them by index; without them
            ' SubItems(1) would throw ArgumentOutOfRangeException.
            For i As Integer = 1 To 7
                lvItem.SubItems.Add("")
            Next
            SetLocation(lvItem, frmLoc)
        End Using
    End Sub

    ''' <summary>
    ''' Also runs on ItemActivate, so activating an item edits it; with several selected only the
    ''' first is edited.
    ''' </summary>
    Private Sub cmdEditLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEditLocation.Click, lvwLocations.ItemActivate
        If lvwLocations.SelectedItems.Count = 0 Then Exit Sub
        Dim lvItem As ListViewItem = lvwLocations.SelectedItems(0)
        Using frmLoc As New frmCustomerLocation
            frmLoc.txtName.Text = lvItem.Text
            frmLoc.txtStreet1.Text = lvItem.SubItems(1).Text
            frmLoc.txtStreet2.Text = lvItem.SubItems(2).Text
            frmLoc.txtCity.Text = lvItem.SubItems(3).Text
            frmLoc.txtProvince.Text = lvItem.SubItems(4).Text
            frmLoc.txtPostal.Text = lvItem.SubItems(5).Text
            frmLoc.txtCountry.Text = lvItem.SubItems(6).Text
            frmLoc.cboDeliveryRoutes.Text = lvItem.SubItems(7).Text
            ' The item changes only when the dialog returns OK; Cancel leaves it as it was.
            If frmLoc.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then SetLocation(lvItem, frmLoc)
        End Using
    End Sub

    Private Sub SetLocation(ByVal lvItem As ListViewItem, ByVal frmLoc As frmCustomerLocation)
        ' The sub-items are in the order frmCustomers saves them: name, street 1 and 2, city,
        ' province, postal code, country, delivery route.
        lvItem.Text = frmLoc.txtName.Text
        lvItem.SubItems(1).Text = frmLoc.txtStreet1.Text
        lvItem.SubItems(2).Text = frmLoc.txtStreet2.Text
        lvItem.SubItems(3).Text = frmLoc.txtCity.Text
        lvItem.SubItems(4).Text = frmLoc.txtProvince.Text
        lvItem.SubItems(5).Text = frmLoc.txtPostal.Text
        lvItem.SubItems(6).Text = frmLoc.txtCountry.Text
        lvItem.SubItems(7).Text = frmLoc.cboDeliveryRoutes.Text
    End Sub

    Private Sub cmdRemoveLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveLocation.Click
        ' Removes only the first selected location; nothing happens when none is selected.
        If lvwLocations.SelectedItems.Count > 0 Then lvwLocations.SelectedItems(0).Remove()
    End Sub
#End Region

#Region " Tax Exemptions "
    Private Sub cmdAddExempt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddExempt.Click
        ' The picker's list is filled from tblTax, sorted by name, before it is shown.
        Using frmDef As New frmTaxDefPicker
            Try
                ' Same open-then-close pattern as the form's load.
                If cn.State <> ConnectionState.Open Then cn.Open()
                Using dr As SqlDataReader = New SqlCommand("SELECT strTaxName FROM tblTax ORDER BY strTaxName", cn).ExecuteReader
                    While dr.Read
                        frmDef.lvwTaxDef.Items.Add(CStr(dr.Item(0)))
                    End While
                End Using
            Catch ex As Exception
                ErrorDialog.Show(ex, Me)
                ' If the read fails the picker is not shown; the Finally still closes cn and the
                ' Using disposes the picker.
                Exit Sub
            Finally
                Try
                    If cn.State <> ConnectionState.Closed Then cn.Close()
                Catch
                End Try
            End Try

            If frmDef.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Exit Sub
            ' A customer is exempt from a definition once.
            Dim strTaxName As String = frmDef.lvwTaxDef.SelectedItems(0).Text
            ' Items are compared with String equality, so names that differ only in case count as
            ' different.
            If Not lstExempt.Items.Contains(strTaxName) Then lstExempt.Items.Add(strTaxName)
        End Using
    End Sub

    Private Sub cmdRemoveExempt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemoveExempt.Click
        ' SelectedIndex is -1 with nothing selected, so the button then does nothing.
        If lstExempt.SelectedIndex >= 0 Then lstExempt.Items.RemoveAt(lstExempt.SelectedIndex)
    End Sub
#End Region

End Class
End Namespace
