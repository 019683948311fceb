Imports System.Data.SqlClient
Imports NorreLio.Obberen.Common.Settings

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Picks a customer from the list, narrowed by what is typed into the search box (number or
''' name); strCustNumberPicked holds the customer number chosen.
''' </summary>
Public Class frmCustomerPicker
    ''' <summary>
    ''' Set only by OK_Button_Click, to the first column (strCustName) of the selected row, so it
    ''' stays "" when the dialog is cancelled or closed.
    ''' </summary>
    Friend strCustNumberPicked As String = ""
    ''' <summary>
    ''' True leaves out the customers marked inactive.
    ''' </summary>
    Private blnActiveOnly As Boolean

    Public Sub New(ByVal ActiveOnly As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        blnActiveOnly = ActiveOnly
    End Sub

    ''' <summary>
    ''' The first query runs with an empty search box, so the pattern is "%%" and every customer
    ''' that passes the active filter is listed.
    ''' </summary>
    Private Sub frmCustomerPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Select " & PL_NameCustomer & "..."
        RefreshList()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the database on every call. The shared connection cn is opened if
    ''' needed and closed again in Finally, whether the query worked or not.
    ''' </summary>
    Private Sub RefreshList()
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            lvwCustomers.BeginUpdate()
            lvwCustomers.Items.Clear()
            ' The active filter and the sort order (by strCustName when CustomerSortName is set,
            ' else by strCustDesc) are fixed text. Only the typed search goes in through a
            ' parameter.
            Dim cmdCust As New SqlCommand("SELECT strCustName, strCustDesc FROM tblCustomers WHERE (strCustName LIKE @SQSearch OR strCustDesc LIKE @SQSearch)" & _
                                          If(blnActiveOnly, " AND bitInactive = 0", "") & If(PL_UserSettings.CustomerSortName, " ORDER BY strCustName", " ORDER BY strCustDesc"), cn)
            ' The text is wrapped in % so it matches anywhere in either column: typing "ab"
            ' searches "%ab%". A % or _ typed by the user also acts as a LIKE wildcard.
            cmdCust.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
            Using drCust As SqlDataReader = cmdCust.ExecuteReader
                While drCust.Read
                    lvwCustomers.Items.Add(CStr(drCust(0))).SubItems.Add(CStr(drCust(1)))
                End While
            End Using
            ' Clearing the items drops any selection, so OK stays off until SelectedIndexChanged
            ' sees a row selected again.
            OK_Button.Enabled = False
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            ' Runs even after an error, so the list is never left stuck in BeginUpdate.
            lvwCustomers.EndUpdate()
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Each keystroke queries the database again.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        RefreshList()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' SelectedItems(0) is safe here only because OK is enabled just while a row is selected.
        strCustNumberPicked = lvwCustomers.SelectedItems(0).Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub lvwCustomers_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCustomers.ItemActivate
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwCustomers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwCustomers.SelectedIndexChanged
        OK_Button.Enabled = lvwCustomers.SelectedItems.Count > 0
    End Sub

End Class
End Namespace
