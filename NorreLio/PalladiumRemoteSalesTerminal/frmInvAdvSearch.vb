' Searches the inventory table and lets the user pick one item. On load, captions from
' tblOptFields relabel six optional-field filter buttons and list columns. RefreshForm builds a
' query from the chosen stock filter and search column and fills lvwMaster; Search or Enter
' triggers it. Selecting a row enables OK. Activating a row clicks OK, which closes with
' DialogResult.OK and leaves the chosen row selected in lvwMaster. Every database step opens the
' shared connection cn if needed and closes it in a Finally block.
Imports System.Data.SqlClient


Namespace PalladiumRemoteSalesTerminal
Public Class frmInvAdvSearch


    Private Sub frmInvAdvSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set defaults
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' SELECT * means the ordinals 18 to 23 read below depend on the column order of
            ' tblOptFields.
            Dim cmdSQ As New SqlCommand("SELECT * FROM tblOptFields", cn)
            Using rdr As SqlDataReader = cmdSQ.ExecuteReader
                While rdr.Read
                    ' Only non-empty captions replace the designer defaults. If several rows are
                    ' returned, the last non-empty value for each field wins.
                    If Len(CStr(rdr(18))) > 0 Then optFilt1.Text = rdr(18) : clhF1.Text = rdr(18)
                    If Len(CStr(rdr(19))) > 0 Then optFilt2.Text = rdr(19) : clhF2.Text = rdr(19)
                    If Len(CStr(rdr(20))) > 0 Then optFilt3.Text = rdr(20) : clhF3.Text = rdr(20)
                    If Len(CStr(rdr(21))) > 0 Then optFilt4.Text = rdr(21) : clhF4.Text = rdr(21)
                    If Len(CStr(rdr(22))) > 0 Then optFilt5.Text = rdr(22) : clhF5.Text = rdr(22)
                    If Len(CStr(rdr(23))) > 0 Then optFilt6.Text = rdr(23) : clhF6.Text = rdr(23)
                End While
                rdr.Close()
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            Try
                ' The close has its own Try so that an error while closing cannot escape the
                ' handler or replace an error already reported.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub RefreshForm()
        ' An empty box stops here, before any connection or query, so every query below has search
        ' text.
        If Len(txtSearch.Text) = 0 Then
            MessageBox.Show("Please enter characters to search for.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()

            lvwMaster.BeginUpdate()
            lvwMaster.Items.Clear()
            Dim cmdSQ As New SqlCommand
            cmdSQ.Connection = cn
            ' Every filter branch begins with bitInactive = 0, so the search clause appended next
            ' can start with AND.
            Dim strSQ As String = "SELECT strPartNumber,strDesc,strBarCode,strField1,strField2,strField3,strField4,strField5,strField6 FROM tblInv WHERE"
            If optFiltNone.Checked Then
                strSQ &= " bitInactive = 0"
            ElseIf optFiltInStock.Checked Then
                strSQ &= " bitInactive = 0 AND intType = 1 AND decSumAvail > 0"
            ElseIf optFiltNoStock.Checked Then
                strSQ &= " bitInactive = 0 AND intType = 1 AND decSumAvail <= 0"
            ElseIf optFiltAllItems.Checked Then
                strSQ &= " bitInactive = 0 AND intType = 1"
            ElseIf optFiltServices.Checked Then
                strSQ &= " bitInactive = 0 AND intType = 4"
            End If
            ' The text is wrapped in % on both sides for a contains match: "AB" matches "XAB1". It
            ' is sent as a parameter, not spliced into the SQL. Any % or _ the user types still
            ' acts as a wildcard.
            If optForNumber.Checked And Len(txtSearch.Text) > 0 Then
                strSQ &= " AND strPartNumber LIKE @SQPart ORDER BY strPartNumber"
                cmdSQ.Parameters.AddWithValue("@SQPart", "%" & txtSearch.Text & "%")
            ElseIf optForDescription.Checked Then
                strSQ &= " AND strDesc LIKE @SQDesc ORDER BY strDesc"
                cmdSQ.Parameters.AddWithValue("@SQDesc", "%" & txtSearch.Text & "%")
            ElseIf optForBarcode.Checked Then
                strSQ &= " AND strBarcode LIKE @SQBarCode ORDER BY strPartNumber"
                cmdSQ.Parameters.AddWithValue("@SQBarCode", "%" & txtSearch.Text & "%")
            ElseIf optFilt1.Checked Then
                ' The six optional-field branches can share one parameter name because only one
                ' branch of this chain runs.
                strSQ &= " AND strField1 LIKE @SQOptField ORDER BY strField1"
                cmdSQ.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt2.Checked Then
                strSQ &= " AND strField2 LIKE @SQOptField ORDER BY strField2"
                cmdSQ.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt3.Checked Then
                strSQ &= " AND strField3 LIKE @SQOptField ORDER BY strField3"
                cmdSQ.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt4.Checked Then
                strSQ &= " AND strField4 LIKE @SQOptField ORDER BY strField4"
                cmdSQ.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt5.Checked Then
                strSQ &= " AND strField5 LIKE @SQOptField ORDER BY strField5"
                cmdSQ.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            ElseIf optFilt6.Checked Then
                strSQ &= " AND strField6 LIKE @SQOptField ORDER BY strField6"
                cmdSQ.Parameters.AddWithValue("@SQOptField", "%" & txtSearch.Text & "%")
            End If
            cmdSQ.CommandText = strSQ
            Using rdr As SqlDataReader = cmdSQ.ExecuteReader
                While rdr.Read
                    ' The part number becomes the item text. The loop adds the eight remaining
                    ' selected columns as subitems in SELECT order, so the list columns must
                    ' follow that order.
                    Dim item As ListViewItem = lvwMaster.Items.Add(CStr(rdr(0)))
                    For i As Integer = 1 To 8
                        item.SubItems.Add(CStr(rdr(i)))
                    Next
                End While
                rdr.Close()
            End Using

            ' The list has just been refilled with nothing selected, so OK stays off until
            ' SelectedIndexChanged sees a selection.
            OK_Button.Enabled = False

        Catch Ex As Exception
            ' On failure the list is emptied so partial results from an interrupted read are not
            ' shown.
            lvwMaster.Items.Clear()
            ErrorDialog.Show(Ex, Me)
        Finally
            ' EndUpdate runs in Finally so the list repaints even when the query fails.
            lvwMaster.EndUpdate()
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        RefreshForm()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps the Enter keystroke from reaching the text box after
            ' the search starts.
            e.SuppressKeyPress = True
            e.Handled = True
            RefreshForm()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        txtSearch.Clear()
        lvwMaster.BeginUpdate()
        lvwMaster.Items.Clear()
        lvwMaster.EndUpdate()
        ' Focus returns to the box so the next search can be typed at once.
        txtSearch.Focus()
    End Sub

    Private Sub lvwMaster_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMaster.ItemActivate
        ' Activation goes through OK_Button so that double-click and the button share one closing
        ' path.
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwMaster_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwMaster.SelectedIndexChanged
        ' OK is enabled only while at least one row is selected.
        If lvwMaster.SelectedItems.Count = 0 Then
            OK_Button.Enabled = False
        Else
            OK_Button.Enabled = True
        End If
    End Sub
End Class
End Namespace
