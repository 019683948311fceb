Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Picks an active inventory part of the kind the sales entry mode asks for (items are intType 1,
''' services 4, journal lines any other type), narrowed by the search box; frmInvAdvSearch searches
''' further. strPickedPart and strPickedPartDesc hold the part chosen.
''' </summary>
Public Class frmInvPicker
    ''' <summary>
    ''' ItemServiceAndJournal adds no intType condition in RefreshList and sets no title in Load, so
    ''' it lists every active part under the designer's caption.
    ''' </summary>
    Friend Enum InvTypeFind
        Item
        Service
        Journal
        ItemServiceAndJournal
    End Enum

    ''' <summary>
    ''' Filled by OK or by the advanced search; both stay "" when the picker is cancelled.
    ''' </summary>
    Friend strPickedPart As String = ""
    Friend strPickedPartDesc As String = ""
    Private TypeToFind As InvTypeFind
    ''' <summary>
    ''' The part selected when the list opens, if it is listed.
    ''' </summary>
    Private strSelectPart As String

    ''' <summary>
    ''' The search text is set before the form is visible, so the TextChanged handler skips it and
    ''' the first query in Load uses it.
    ''' </summary>
    Friend Sub New(ByVal FindType As InvTypeFind, ByVal SelectPart As String, ByVal AutoSearch As String)
        ' This call is required by the designer.
        InitializeComponent()
        TypeToFind = FindType
        strSelectPart = SelectPart
        txtSearch.Text = AutoSearch
    End Sub

    Private Sub frmInvPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case TypeToFind
            Case InvTypeFind.Item
                Me.Text = "Select Inventory Item..."
            Case InvTypeFind.Service
                Me.Text = "Select Service..."
            Case InvTypeFind.Journal
                Me.Text = "Select Journal Item..."
        End Select
        ' The preselection runs after the list is filled. Selecting a row raises
        ' SelectedIndexChanged, which enables OK. The match ignores case, so a part listed as
        ' "abc" is selected for "ABC".
        RefreshList()
        For Each lvItem As ListViewItem In lvwInv.Items
            If StrComp(lvItem.Text, strSelectPart, CompareMethod.Text) = 0 Then
                lvItem.Selected = True
                lvItem.EnsureVisible()
            End If
        Next
    End Sub

    Private Sub RefreshList()
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            lvwInv.BeginUpdate()
            lvwInv.Items.Clear()
            ' Inactive parts are always left out. The typed text is matched against the part
            ' number or the description.
            Dim strSQ As String = "SELECT strPartNumber, strDesc, decSumAvail FROM tblInv WHERE bitInactive = 0 AND (strPartNumber LIKE @SQSearch OR strDesc LIKE @SQSearch)"
            Select Case TypeToFind
                Case InvTypeFind.Item
                    strSQ &= " AND intType = 1"
                Case InvTypeFind.Service
                    strSQ &= " AND intType = 4"
                Case InvTypeFind.Journal
                    ' Journal lines take every type except items (1) and services (4).
                    strSQ &= " AND intType <> 1 AND intType <> 4"
            End Select
            ' Sorted by description when PL_InvSortDescription is set, otherwise by part number.
            strSQ &= If(PL_InvSortDescription, " ORDER BY strDesc", " ORDER BY strPartNumber")
            Dim cmdInv As New SqlCommand(strSQ, cn)
            cmdInv.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
            Using drInv As SqlDataReader = cmdInv.ExecuteReader
                While drInv.Read
                    Dim lvItem As ListViewItem = lvwInv.Items.Add(CStr(drInv(0)))
                    lvItem.SubItems.Add(CStr(drInv(1)))
                    ' The available quantity shows up to two decimals with thousands separators:
                    ' 1234.567 shows as "1,234.57" and 12 as "12".
                    lvItem.SubItems.Add(Format(CDec(drInv(2)), "#,##0.##"))
                End While
            End Using
            ' Refilling the list drops the selection, so OK waits for a new one.
            OK_Button.Enabled = False
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            lvwInv.EndUpdate()
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' The text set by the constructor searches once the form loads.
        If Me.Visible Then RefreshList()
    End Sub

    ''' <summary>
    ''' Cancelling the advanced search, or closing it with nothing selected, returns to this picker.
    ''' Otherwise its first selected row's part and description are taken and this picker closes
    ''' with OK as well.
    ''' </summary>
    Private Sub cmdAdvSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdvSearch.Click
        Using frmAdv As New frmInvAdvSearch
            If frmAdv.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            If frmAdv.lvwMaster.SelectedItems.Count = 0 Then Exit Sub
            strPickedPart = frmAdv.lvwMaster.SelectedItems(0).Text
            strPickedPartDesc = frmAdv.lvwMaster.SelectedItems(0).SubItems(1).Text
        End Using
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' OK is only enabled while a row is selected, so SelectedItems(0) exists.
        strPickedPart = lvwInv.SelectedItems(0).Text
        strPickedPartDesc = lvwInv.SelectedItems(0).SubItems(1).Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking a row or pressing Enter goes through OK_Button_Click, so it takes the same
    ''' path.
    ''' </summary>
    Private Sub lvwInv_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwInv.ItemActivate
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwInv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwInv.SelectedIndexChanged
        OK_Button.Enabled = lvwInv.SelectedItems.Count > 0
    End Sub

End Class
End Namespace
