' Lets the user search active customer records and pick one, returning OK or Cancel as the dialog
' result. On load, captions come from the PL_ name values, and the twelve optional-field captions
' come from tblOptFields. Each search reads the text box and the checked option, then builds one
' parameterised query against tblCustomers. It fills lvwMaster with one row per match. The shared
' connection cn is opened only when not already open and closed in each Finally. The OK button is
' enabled only while a list row is selected.
Option Strict On

Imports PallComLibDB
Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
Public Class frmCustomerAdvSearch

#Region "Form Event Handlers"

    ''' <summary>
    ''' Relabels the form, then copies the optional-field names into both the filter options and the
    ''' matching list columns, so option N and column clhFN always show the same name. Column i of
    ''' the reader feeds optFilt(i+1) and clhF(i+1). If tblOptFields has several rows, a later row's
    ''' non-empty value overwrites an earlier one. With no rows, the designer captions stay.
    ''' </summary>
    Private Sub frmCustomerAdvSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ColumnHeader5.Text = PL_NameStateProv
        ColumnHeader6.Text = PL_NamePostal

        lblNotShown.Text = PL_NameCustomer & "s Marked Inactive Not Shown"
        Me.Text = "Advanced " & PL_NameCustomer & " Search"

        Try
            ' Opened only if needed; the Finally below closes it again, so the connection is not
            ' left open between operations.
            If cn.State <> ConnectionState.Open Then cn.Open()

            Dim lCmd As New SqlCommand("SELECT strRec1, strRec2, strRec3, strRec4, strRec5, strRec6, " & _
                                       "strRec7, strRec8, strRec9, strRec10, strRec11, strRec12 " & _
                                       "FROM tblOptFields", cn)

            Using lDR As SqlDataReader = lCmd.ExecuteReader
                Do While lDR.Read
                    ' An empty name keeps the designer caption rather than blanking the option and
                    ' column.
                    If Len(CStr(lDR.Item(0))) > 0 Then
                        optFilt1.Text = CStr(lDR.Item(0))
                        clhF1.Text = CStr(lDR.Item(0))
                    End If
                    If Len(CStr(lDR.Item(1))) > 0 Then
                        optFilt2.Text = CStr(lDR.Item(1))
                        clhF2.Text = CStr(lDR.Item(1))
                    End If
                    If Len(CStr(lDR.Item(2))) > 0 Then
                        optFilt3.Text = CStr(lDR.Item(2))
                        clhF3.Text = CStr(lDR.Item(2))
                    End If
                    If Len(CStr(lDR.Item(3))) > 0 Then
                        optFilt4.Text = CStr(lDR.Item(3))
                        clhF4.Text = CStr(lDR.Item(3))
                    End If
                    If Len(CStr(lDR.Item(4))) > 0 Then
                        optFilt5.Text = CStr(lDR.Item(4))
                        clhF5.Text = CStr(lDR.Item(4))
                    End If
                    If Len(CStr(lDR.Item(5))) > 0 Then
                        optFilt6.Text = CStr(lDR.Item(5))
                        clhF6.Text = CStr(lDR.Item(5))
                    End If
                    If Len(CStr(lDR.Item(6))) > 0 Then
                        optFilt7.Text = CStr(lDR.Item(6))
                        clhF7.Text = CStr(lDR.Item(6))
                    End If
                    If Len(CStr(lDR.Item(7))) > 0 Then
                        optFilt8.Text = CStr(lDR.Item(7))
                        clhF8.Text = CStr(lDR.Item(7))
                    End If
                    If Len(CStr(lDR.Item(8))) > 0 Then
                        optFilt9.Text = CStr(lDR.Item(8))
                        clhF9.Text = CStr(lDR.Item(8))
                    End If
                    If Len(CStr(lDR.Item(9))) > 0 Then
                        optFilt10.Text = CStr(lDR.Item(9))
                        clhF10.Text = CStr(lDR.Item(9))
                    End If
                    If Len(CStr(lDR.Item(10))) > 0 Then
                        optFilt11.Text = CStr(lDR.Item(10))
                        clhF11.Text = CStr(lDR.Item(10))
                    End If
                    If Len(CStr(lDR.Item(11))) > 0 Then
                        optFilt12.Text = CStr(lDR.Item(11))
                        clhF12.Text = CStr(lDR.Item(11))
                    End If
                Loop
                lDR.Close()
            End Using

        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            ' Errors while closing are swallowed so they cannot replace the exception already
            ' reported above.
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

    End Sub
    
#End Region

#Region "Private Procedures"

    ''' <summary>
    ''' Runs one search and replaces the list contents with its results. Inactive customers are
    ''' always excluded. The branches are tested in order, so only the first checked option adds a
    ''' filter. If none is checked, no filter or ORDER BY is added and every active customer is
    ''' listed.
    ''' </summary>
    Private Sub RefreshForm()

        ' Blocks a search on empty text, so the length test in the first branch below is always
        ' true here.
        If Len(txtSearch.Text) = 0 Then
            MessageBox.Show("Please enter characters to search for.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Try
            If cn.State <> ConnectionState.Open Then cn.Open()

            ' Paired with EndUpdate in the Finally so the list is redrawn even when the query
            ' fails.
            lvwMaster.BeginUpdate()
            lvwMaster.Items.Clear()

            Dim lCmd As New SqlCommand
            lCmd.Connection = cn

            Dim lSQL As String = "SELECT strCustName, strCustDesc, strContact, strStreet1, strStreet2, " & _
                "strCity, strProvince, strPostal, strPhone, strCellPhone, strFax, " & _
                "strField1, strField2, strField3, strField4, strField5, strField6, strField7, strField8, strField9, " & _
                "strField10, strField11, strField12 " & _
                "FROM tblCustomers WHERE bitInactive = 0"
            ' The text is wrapped in % on both sides, so "ab" matches "Cabot" in any of the listed
            ' columns. Name, address and phone searches sort by customer name; optional-field
            ' searches sort by that field.
            If optForName.Checked And Len(txtSearch.Text) > 0 Then
                lSQL = lSQL & " AND (strCustName LIKE @SQName OR strContact LIKE @SQName OR strCustDesc LIKE @SQName) ORDER BY strCustName"
                ' The text is sent as a parameter, not spliced into the SQL string.
                lCmd.Parameters.AddWithValue("@SQName", "%" & txtSearch.Text & "%")
            ElseIf optForAllAddress.Checked Then
                lSQL = lSQL & " AND (strStreet1 LIKE @SQAddr OR strStreet2 LIKE @SQAddr OR strCity LIKE @SQAddr OR strProvince LIKE @SQAddr OR strPostal LIKE @SQAddr) ORDER BY strCustName"
                lCmd.Parameters.AddWithValue("@SQAddr", "%" & txtSearch.Text & "%")
            ElseIf optForAllPhone.Checked Then
                lSQL = lSQL & " AND (strPhone LIKE @SQPhone OR strCellPhone LIKE @SQPhone OR strFax LIKE @SQPhone) ORDER BY strCustName"
                lCmd.Parameters.AddWithValue("@SQPhone", "%" & txtSearch.Text & "%")
            ElseIf optFilt1.Checked Then
                lSQL = lSQL & " AND strField1 LIKE @SQOptField ORDER BY strField1"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt2.Checked Then
                lSQL = lSQL & " AND strField2 LIKE @SQOptField ORDER BY strField2"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt3.Checked Then
                lSQL = lSQL & " AND strField3 LIKE @SQOptField ORDER BY strField3"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt4.Checked Then
                lSQL = lSQL & " AND strField4 LIKE @SQOptField ORDER BY strField4"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt5.Checked Then
                lSQL = lSQL & " AND strField5 LIKE @SQOptField ORDER BY strField5"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt6.Checked Then
                lSQL = lSQL & " AND strField6 LIKE @SQOptField ORDER BY strField6"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt7.Checked Then
                lSQL = lSQL & " AND strField7 LIKE @SQOptField ORDER BY strField7"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt8.Checked Then
                lSQL = lSQL & " AND strField8 LIKE @SQOptField ORDER BY strField8"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt9.Checked Then
                lSQL = lSQL & " AND strField9 LIKE @SQOptField ORDER BY strField9"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt10.Checked Then
                lSQL = lSQL & " AND strField10 LIKE @SQOptField ORDER BY strField10"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt11.Checked Then
                lSQL = lSQL & " AND strField11 LIKE @SQOptField ORDER BY strField11"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt12.Checked Then
                lSQL = lSQL & " AND strField12 LIKE @SQOptField ORDER BY strField12"
                lCmd.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            End If
            ' Set only after the branches because each branch appends to lSQL.
            lCmd.CommandText = lSQL

            Using lDR As SqlDataReader = lCmd.ExecuteReader
                Do While lDR.Read

                    ' ====== NAME
                    Dim lItem As ListViewItem = lvwMaster.Items.Add(CStr(lDR.Item(0)))

                    ' Reader columns 1 to 22 become sub-items in SELECT order, description through
                    ' strField12, so the list columns must be laid out in that same order. That
                    ' gives 23 cells per row, counting the name.
                    For ii As Integer = 1 To 22
                        lItem.SubItems.Add(CStr(lDR.Item(ii)))
                    Next

                Loop
                lDR.Close()
            End Using
            ' A fresh list has no selection, so OK stays off until SelectedIndexChanged turns it
            ' on.
            OK_Button.Enabled = False

        Catch ex As Exception
            ' Removes any rows added before the failure so a partial result is not shown.
            lvwMaster.Items.Clear()
            ErrorDialog.Show(ex, Me)
        Finally
            lvwMaster.EndUpdate()
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try

    End Sub

#End Region

#Region "Control Event Handlers"

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        RefreshForm()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Key code 13 is Enter; suppressing it keeps the keystroke from reaching the text box and
        ' runs the same search as the button.
        If e.KeyCode = 13 Then
            e.SuppressKeyPress = True
            e.Handled = True
            RefreshForm()
        End If
    End Sub

    ''' <summary>
    ''' The caller reads DialogResult and can take the chosen customer from the selected row in
    ''' lvwMaster.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties both the search text and the list, then returns focus to the text box for a new
    ''' entry.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtSearch.Clear()
        lvwMaster.BeginUpdate()
        lvwMaster.Items.Clear()
        lvwMaster.EndUpdate()
        txtSearch.Focus()
    End Sub

    ''' <summary>
    ''' Double-click or Enter on a row goes through the OK button, so it takes the same path as
    ''' clicking OK.
    ''' </summary>
    Private Sub lvwMaster_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMaster.ItemActivate
        OK_Button.PerformClick()
    End Sub

    ''' <summary>
    ''' Keeps OK enabled exactly while a row is selected, so the dialog cannot return OK with
    ''' nothing chosen by the user.
    ''' </summary>
    Private Sub lvwMaster_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMaster.SelectedIndexChanged
        If lvwMaster.SelectedItems.Count = 0 Then
            OK_Button.Enabled = False
        Else
            OK_Button.Enabled = True
        End If
    End Sub

#End Region

End Class
End Namespace
