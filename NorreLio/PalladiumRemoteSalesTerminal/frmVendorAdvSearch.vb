' Searches active vendors by name, address, phone or one of twelve configurable optional fields,
' and lets the user pick a result from a list view. On load, captions come from shared naming
' values, and the optional field captions are read from tblOptFields into both the filter options
' and the list columns. RefreshForm builds one parameterized query from whichever option is
' checked and refills the list. OK stays disabled until a row is selected. Both database routines
' open the shared connection cn when needed and close it in their Finally blocks.
Option Explicit On
Option Strict Off

Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
Public Class frmVendorAdvSearch

    ''' <summary>
    ''' Fills in the captions before the form is shown, so the filter options and columns match the
    ''' configured optional field names.
    ''' </summary>
    Private Sub frmVendorAdvSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set column labels
        ColumnHeader5.Text = PL_NameStateProv
        ColumnHeader6.Text = PL_NamePostal

        'Set name of Vendors
        Me.Text = "Advanced " & PL_NameVendors & " Search"
        lblVend.Text = PL_NameVendors & "s Marked Inactive Not Shown"

        'Get the optional field desriptions
        Try
            ' cn is opened only when it is not already open, and the Finally block below closes it
            ' again.
            If cn.State <> ConnectionState.Open Then cn.Open()
            Dim cmd As New SqlClient.SqlCommand("SELECT strPay1, strPay2, strPay3, strPay4, strPay5, strPay6, strPay7, strPay8, strPay9, strPay10, strPay11, strPay12 FROM tblOptFields", cn)
            Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader
                With dr
                    ' Each row read overwrites earlier captions, so for each field the last row
                    ' with a non-empty value wins. An empty table leaves every designer default in
                    ' place.
                    Do While .Read()
                        ' Column index i names both optFilt(i+1) and clhF(i+1). For example,
                        ' strPay3 at index 2 captions optFilt3 and the clhF3 column. A blank
                        ' description keeps the default caption.
                        If Len(CStr(.Item(0))) > 0 Then
                            optFilt1.Text = .Item(0)
                            clhF1.Text = .Item(0)
                        End If
                        If Len(CStr(.Item(1))) > 0 Then
                            optFilt2.Text = .Item(1)
                            clhF2.Text = .Item(1)
                        End If
                        If Len(CStr(.Item(2))) > 0 Then
                            optFilt3.Text = .Item(2)
                            clhF3.Text = .Item(2)
                        End If
                        If Len(CStr(.Item(3))) > 0 Then
                            optFilt4.Text = .Item(3)
                            clhF4.Text = .Item(3)
                        End If
                        If Len(CStr(.Item(4))) > 0 Then
                            optFilt5.Text = .Item(4)
                            clhF5.Text = .Item(4)
                        End If
                        If Len(CStr(.Item(5))) > 0 Then
                            optFilt6.Text = .Item(5)
                            clhF6.Text = .Item(5)
                        End If
                        If Len(CStr(.Item(6))) > 0 Then
                            optFilt7.Text = .Item(6)
                            clhF7.Text = .Item(6)
                        End If
                        If Len(CStr(.Item(7))) > 0 Then
                            optFilt8.Text = .Item(7)
                            clhF8.Text = .Item(7)
                        End If
                        If Len(CStr(.Item(8))) > 0 Then
                            optFilt9.Text = .Item(8)
                            clhF9.Text = .Item(8)
                        End If
                        If Len(CStr(.Item(9))) > 0 Then
                            optFilt10.Text = .Item(9)
                            clhF10.Text = .Item(9)
                        End If
                        If Len(CStr(.Item(10))) > 0 Then
                            optFilt11.Text = .Item(10)
                            clhF11.Text = .Item(10)
                        End If
                        If Len(CStr(.Item(11))) > 0 Then
                            optFilt12.Text = .Item(11)
                            clhF12.Text = .Item(11)
                        End If
                    Loop
                    dr.Close()
                End With
            End Using
        Catch ex As Exception
            ' A failure is reported, but the form still opens with whatever captions were set
            ' before the error.
            ErrorDialog.Show(ex, Me)
        Finally
            Try
                ' Errors while closing are ignored so they cannot replace the error already shown.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch iex As Exception
                'Ignore
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the result list from scratch for the current search text and the checked option.
    ''' </summary>
    Private Sub RefreshForm()

        ' A blank search warns and returns before the connection or the list is touched, so the
        ' previous results stay visible.
        If Len(txtSearch.Text) = 0 Then
            MessageBox.Show("Please enter characters to search for.", Application.ProductName, _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try

            If cn.State <> ConnectionState.Open Then cn.Open()

            ' EndUpdate in the Finally block pairs with this call on both success and failure, so
            ' the list view always resumes drawing.
            lvwMaster.BeginUpdate()
            lvwMaster.Items.Clear()

            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cn
            ' The column order here is the list's column order: index 0 (vendor name) becomes the
            ' item text and indexes 1 to 22 become sub-items. Rows with bitInactive set are always
            ' excluded, which matches the caption on lblVend.
            Dim strSQL As String = "SELECT strVendName, strVendDesc, strContact, strStreet1, strStreet2, strCity, strProvince, strPostal, strPhone, strCellPhone, strFax, strField1, strField2, strField3, strField4, strField5, strField6, strField7, strField8, strField9, strField10, strField11, strField12 FROM tblVendors WHERE bitInactive = 0"

            'Add the filter and ordering
            If optForName.Checked And Len(txtSearch.Text) > 0 Then

                ' One parameter serves all three columns. The text is wrapped in % for a contains
                ' match, so "ab" becomes "%ab%" and matches "Slab Co". A % or _ typed by the user
                ' also acts as a wildcard.
                strSQL = strSQL & " AND (strVendName LIKE @SQName OR strContact LIKE @SQName OR strVendDesc LIKE @SQName) ORDER BY strVendName"
                cmd.Parameters.AddWithValue("@SQName", "%" & txtSearch.Text & "%")

            ElseIf optForAllAddress.Checked Then

                strSQL = strSQL & " AND (strStreet1 LIKE @SQAddr OR strStreet2 LIKE @SQAddr OR strCity LIKE @SQAddr OR strProvince LIKE @SQAddr OR strPostal LIKE @SQAddr) ORDER BY strVendName"
                cmd.Parameters.AddWithValue("@SQAddr", "%" & txtSearch.Text & "%")

            ElseIf optForAllPhone.Checked Then

                strSQL = strSQL & " AND (strPhone LIKE @SQPhone OR strCellPhone LIKE @SQPhone OR strFax LIKE @SQPhone) ORDER BY strVendName"
                cmd.Parameters.AddWithValue("@SQPhone", "%" & txtSearch.Text & "%")

            ElseIf optFilt1.Checked Then

                ' Optional field searches sort by the searched field, not by vendor name. Every
                ' optional branch reuses the parameter name @SQOptField, because only one branch
                ' runs.
                strSQL = strSQL & " AND strField1 LIKE @SQOptField ORDER BY strField1"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt2.Checked Then

                strSQL = strSQL & " AND strField2 LIKE @SQOptField ORDER BY strField2"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt3.Checked Then

                strSQL = strSQL & " AND strField3 LIKE @SQOptField ORDER BY strField3"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt4.Checked Then

                strSQL = strSQL & " AND strField4 LIKE @SQOptField ORDER BY strField4"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt5.Checked Then

                strSQL = strSQL & " AND strField5 LIKE @SQOptField ORDER BY strField5"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt6.Checked Then

                strSQL = strSQL & " AND strField6 LIKE @SQOptField ORDER BY strField6"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt7.Checked Then

                strSQL = strSQL & " AND strField7 LIKE @SQOptField ORDER BY strField7"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt8.Checked Then

                strSQL = strSQL & " AND strField8 LIKE @SQOptField ORDER BY strField8"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt9.Checked Then

                strSQL = strSQL & " AND strField9 LIKE @SQOptField ORDER BY strField9"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt10.Checked Then

                strSQL = strSQL & " AND strField10 LIKE @SQOptField ORDER BY strField10"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt11.Checked Then

                strSQL = strSQL & " AND strField11 LIKE @SQOptField ORDER BY strField11"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            ElseIf optFilt12.Checked Then

                strSQL = strSQL & " AND strField12 LIKE @SQOptField ORDER BY strField12"
                cmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")

            End If

            ' If no option is checked, no filter or ORDER BY is added, and every active vendor is
            ' returned in whatever order the database gives.
            cmd.CommandText = strSQL
            Using dr As SqlDataReader = cmd.ExecuteReader
                With dr
                    Do While .Read()
                        Dim itmX As ListViewItem = lvwMaster.Items.Add(CStr(.Item(0)))
                        ' The bound 22 must stay equal to the number of selected columns minus
                        ' one. Adding a column to the SELECT needs a matching change here and in
                        ' the list view columns.
                        For i As Integer = 1 To 22
                            itmX.SubItems.Add(CStr(.Item(i)))
                        Next
                    Loop
                    .Close()
                End With
            End Using

            ' The refilled list has no selection, so OK stays off until SelectedIndexChanged turns
            ' it back on.
            OK_Button.Enabled = False

        Catch ex As Exception
            ' Any rows added before the error are removed, so a partial result set is never shown.
            lvwMaster.Items.Clear()
            ErrorDialog.Show(ex, Me)
        Finally
            lvwMaster.EndUpdate()
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch iex As Exception
                'Ignore
            End Try
        End Try

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Call RefreshForm()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Consumes the Enter keystroke so the text box does no further processing of it, then
            ' runs the search.
            e.SuppressKeyPress = True
            e.Handled = True
            Call RefreshForm()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Setting DialogResult reports the choice to the code that showed the dialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click

        ' Resets the search without touching the database.
        txtSearch.Clear()

        lvwMaster.BeginUpdate()
        lvwMaster.Items.Clear()
        lvwMaster.EndUpdate()

        ' Focus returns to the search box so new text can be typed at once.
        txtSearch.Focus()

    End Sub

    Private Sub lvwMaster_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMaster.ItemActivate
        ' Activating an item goes through the OK button, so it uses the same close path as
        ' clicking OK.
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwMaster_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwMaster.SelectedIndexChanged
        ' OK is enabled exactly when at least one row is selected.
        If lvwMaster.SelectedItems.Count = 0 Then
            OK_Button.Enabled = False
        Else
            OK_Button.Enabled = True
        End If
    End Sub

End Class
End Namespace
