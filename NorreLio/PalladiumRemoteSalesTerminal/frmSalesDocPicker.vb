Imports System.Data.SqlClient

Namespace PalladiumRemoteSalesTerminal
''' <summary>
''' Picks one of this terminal's open (not yet synchronized) documents of a kind: quotes, sales
''' orders or credit requests (orders whose number starts with CR), or its freehand quotes
''' (tblOrderDocQ; a customer typed in shows as the first line of its address). strPickedDocNumber
''' holds it.
''' </summary>
Public Class frmSalesDocPicker
    ''' <summary>
    ''' Chooses the window title and row filter used when the form loads; the constructor sets the
    ''' value.
    ''' </summary>
    Friend Enum TypeToFind
        Quotes
        SalesOrders
        CreditRequest
        FreehandQuotes
    End Enum

    ''' <summary>
    ''' Set only by the OK handler, so it stays empty after Cancel or closing the window.
    ''' </summary>
    Friend strPickedDocNumber As String = ""
    Private FindType As TypeToFind

    Friend Sub New(ByVal DocType As TypeToFind)
        ' This call is required by the designer.
        InitializeComponent()
        FindType = DocType
    End Sub

    Private Sub frmSalesDocPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strWhere As String
        ' Every kind reads tblOrderDoc except freehand quotes, which switch to tblOrderDocQ.
        Dim strTable As String = "tblOrderDoc"
        Select Case FindType
            Case TypeToFind.Quotes
                Me.Text = "Open Sales Quote..."
                strWhere = "intDocType = 2"
            Case TypeToFind.CreditRequest
                Me.Text = "Open Credit Request..."
                ' Credit requests and sales orders share intDocType 1 and differ only by the CR
                ' prefix on the ID, so these two filters split the type 1 rows between them.
                strWhere = "intDocType = 1 AND strOrdDocID LIKE 'CR%'"
            Case TypeToFind.FreehandQuotes
                Me.Text = "Open Freehand Quote..."
                strTable = "tblOrderDocQ"
                ' An always-true condition keeps the fixed "AND" in the query valid when no filter
                ' is needed.
                strWhere = "1 = 1"
            Case Else
                Me.Text = "Open Sales Order..."
                strWhere = "intDocType = 1 AND strOrdDocID NOT LIKE 'CR%'"
        End Select
        lvwDocsColumn3.Text = PL_NameCustomer
        Try
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' Lists only rows with bitCleared 0, ordered by ID text descending; the left join
            ' keeps documents with no matching customer and then shows strSoldTo instead of the
            ' customer description.
            Dim cmdDocs As New SqlCommand("SELECT D.strOrdDocID, D.dteJournalDate, ISNULL(D.strCustName, ''), ISNULL(C.strCustDesc, D.strSoldTo), D.decTotal FROM " & strTable & " D LEFT JOIN tblCustomers C ON D.strCustName = C.strCustName WHERE D.bitCleared = 0 AND " & strWhere & " ORDER BY D.strOrdDocID DESC", cn)
            Using drDocs As SqlDataReader = cmdDocs.ExecuteReader
                While drDocs.Read
                    Dim lvItem As ListViewItem = lvwDocs.Items.Add(CStr(drDocs(0)))
                    lvItem.SubItems.Add(Format(CDate(drDocs(1)), "yyyy-MM-dd"))
                    lvItem.SubItems.Add(CStr(drDocs(2)))
                    ' Keeps only the text before the first CR or LF, so "Acme\r\nMain St" shows as
                    ' "Acme".
                    lvItem.SubItems.Add(CStr(drDocs(3)).Split(New Char() {ControlChars.Cr, ControlChars.Lf})(0))
                    ' Two decimals with grouping, e.g. 1234.5 becomes 1,234.50 under the current
                    ' culture.
                    lvItem.SubItems.Add(Format(CDec(drDocs(4)), "#,##0.00"))
                End While
            End Using
        Catch ex As Exception
            ErrorDialog.Show(ex, Me)
        Finally
            Try
                ' Closes cn whenever it is not closed, even if it was already open before Load,
                ' and ignores any error from closing.
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Assumes a row is selected; the SelectedIndexChanged handler disables OK when nothing is.
        strPickedDocNumber = lvwDocs.SelectedItems(0).Text
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activating a row picks it the same way OK does.
    ''' </summary>
    Private Sub lvwDocs_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwDocs.ItemActivate
        OK_Button.PerformClick()
    End Sub

    Private Sub lvwDocs_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwDocs.SelectedIndexChanged
        OK_Button.Enabled = lvwDocs.SelectedItems.Count > 0
    End Sub

End Class
End Namespace
