' Lists sales order and sales quote lines inside a date range in a tree grid, grouped by document
' with a total row per document, so the user can tick lines or double-click to open a document.
' The constructor fixes the view type, and Load uses it to set captions and a default date range
' before running the first search. DoSearch is the only code that fills the grid: it builds one
' SQL query from the view type, the bookmark mode and category, the search text and the customer
' text, copies each result row into fixed grid columns, and then adds subtotal rows. Typing in the
' search box, refresh, search, customer lookup and a change of bookmark category all run DoSearch
' again. blnLoadForm makes the bookmark combo handler ignore changes made while Load is running.
Imports C1.Win.C1FlexGrid
Imports NorreLio.Obberen.Common.Settings
Imports NorreLio.Obberen.Common.Settings.mEntEnums

Namespace PalladiumRemoteSalesTerminal
Public Class frmPurchasesCopySO
    ''' <summary>
    ''' Set only by the constructor. It decides which document types DoSearch queries when not in
    ''' bookmark mode, and it controls caption text and whether the customer filter is shown. Select
    ''' Case blocks compare it with the integers 0, 1 and 2, which match the enum values.
    ''' </summary>
    Friend ViewType As TranType
    ''' <summary>
    ''' True only while Load runs, so cboBookmarks_SelectedIndexChanged exits early for the combo
    ''' text that Load sets. Load then calls DoSearch itself once.
    ''' </summary>
    Public blnLoadForm As Boolean = False
    ''' <summary>
    ''' Once True, DoSearch uses the bookmark queries chosen by cboBookmarks.SelectedIndex and never
    ''' reaches the ViewType queries. Load sets it for the bookmarks view and every combo change
    ''' sets it, and no shown code sets it back to False.
    ''' </summary>
    Public blnBookmark As Boolean = False

    ''' <summary>
    ''' The Select Case blocks in this class use these integer values directly, so renumbering the
    ''' members would change which query and captions each view gets.
    ''' </summary>
    Friend Enum TranType
        SalesOrder = 0
        SalesQuote = 1
        SalesBookmarks = 2
    End Enum

    ''' <summary>
    ''' The view type must be stored here because Load reads it before anything else can set it.
    ''' </summary>
    Friend Sub New(ByVal ViewForm As TranType)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ViewType = ViewForm
    End Sub

    ''' <summary>
    ''' Runs once when the form opens. It sets the caption and visible controls for the view type,
    ''' sets the date range, fills the grid and then clears blnLoadForm.
    ''' </summary>
    Private Sub frmPurchasesCopySO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        blnLoadForm = True

        Select Case ViewType
            Case 0
                Me.Text = "View Sales Order History or Select Sales Orders to Copy"
                tssBookmark.Visible = False
                lblBookmark.Visible = False
                cboBookmarks.Visible = False
                ' Row 0 is the grid's fixed header row, so this only renames the heading of column
                ' 2, which holds the customer description.
                flxCopySO(0, 2) = PL_NameCustomer & " Name"
                ToolStripLabel2.Text = PL_NameCustomer & ":"
            Case 1
                Me.Text = "View Sales Quote History or Select Sales Quotes to Copy"
                tssBookmark.Visible = False
                lblBookmark.Visible = False
                cboBookmarks.Visible = False
                flxCopySO(0, 2) = PL_NameCustomer & " Name"
                ToolStripLabel2.Text = PL_NameCustomer & ":"
            Case 2
                Me.Text = "View Bookmarks or Select Sales Documents to Copy"
                blnBookmark = True
                flxCopySO(0, 2) = PL_NameCustomer & " Name"
                ToolStripLabel2.Text = PL_NameCustomer & ":"
                ' Setting the text can change the combo's selection. The change handler exits
                ' because blnLoadForm is still True, and the DoSearch call below uses whatever
                ' index this leaves selected.
                cboBookmarks.Text = "Sales Orders"
        End Select

        ' The default range starts one month before the session date and ends at the end of the
        ' current year. For example, a session date of 15 March gives a start date of 15 February.
        dtpStart.Value() = DateAdd(DateInterval.Month, -1, mSysVariables.dteSessionDate)
        dtpEnd.Value() = mSysVariables.dteCurrentYearEnds
        DoSearch()
        blnLoadForm = False
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The button's own text records which action comes next, so the labels in the Case lines must
    ''' match the text exactly. A count of 1 means only the header row exists. Rows with nothing in
    ''' checkbox column 3 are skipped, so only rows that have a tick value change.
    ''' </summary>
    Private Sub cmdSelectAllItems_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSelectAllItems.Click
        If flxCopySO.Rows.Count = 1 Then Exit Sub

        Select Case cmdSelectAllItems.Text
            Case "Select All"
                For i As Integer = 1 To flxCopySO.Rows.Count - 1
                    If flxCopySO(i, 3) IsNot Nothing Then flxCopySO(i, 3) = True
                Next
                cmdSelectAllItems.Text = "Remove All"
            Case "Remove All"
                For i As Integer = 1 To flxCopySO.Rows.Count - 1
                    If flxCopySO(i, 3) IsNot Nothing Then flxCopySO(i, 3) = False
                Next
                cmdSelectAllItems.Text = "Select All"
        End Select
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        DoSearch()
    End Sub

    ''' <summary>
    ''' The button text works as a toggle. Showing tree level 1 expands every document to its detail
    ''' lines, and level 0 shows only the document total rows.
    ''' </summary>
    Private Sub btnCollapseExpand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseExpand.Click
        Select Case btnCollapseExpand.Text
            Case "Expand All"
                flxCopySO.Tree.Show(1)
                btnCollapseExpand.Text = "Collapse All"
            Case "Collapse All"
                flxCopySO.Tree.Show(0)
                btnCollapseExpand.Text = "Expand All"
        End Select
    End Sub


    ''' <summary>
    ''' Keeps the tooltip in step with the button text, including when DoSearch sets the text to
    ''' "Collapse All".
    ''' </summary>
    Private Sub btnCollapseExpand_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollapseExpand.TextChanged
        Select Case btnCollapseExpand.Text
            Case "Expand All"
                btnCollapseExpand.ToolTipText = "Expand All"
            Case "Collapse All"
                btnCollapseExpand.ToolTipText = "Collapse All"
        End Select
    End Sub

    ''' <summary>
    ''' This handler checks the date order before searching, and gives a warning instead of
    ''' searching when the start date is after the end date. The other callers of DoSearch do not
    ''' make this check.
    ''' </summary>
    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        If dtpStart.Value > dtpEnd.Value Then
            MessageBox.Show("Start date cannot be after ending date.", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else
            DoSearch()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        DoSearch()
    End Sub

    ''' <summary>
    ''' Both branches do the same thing: open the customer picker and, on OK, put the picked
    ''' customer number into txtName and search again. The inner Case covers every TranType value.
    ''' If the picker is cancelled, the filter and the grid stay as they were.
    ''' </summary>
    Private Sub btnCustLookup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustLookup.Click
        Dim frmLookupBookmark As frmCustomerPicker
        Dim frmLookupCust As frmCustomerPicker

        Select Case cboBookmarks.SelectedIndex
            Case Is = 1
                frmLookupBookmark = New frmCustomerPicker(True)
                If frmLookupBookmark.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                txtName.Text = frmLookupBookmark.strCustNumberPicked
                DoSearch()
            Case Else
                Select Case ViewType
                    Case 0, 1, 2
                        frmLookupCust = New frmCustomerPicker(True)
                        If frmLookupCust.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                        txtName.Text = frmLookupCust.strCustNumberPicked
                        DoSearch()
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch on each call. It opens cn if needed, cuts the grid back to
    ''' its header row, turns redraw off, builds and runs one query, loads the rows and adds
    ''' per-document subtotals. The Finally block always turns redraw back on and closes cn. Any
    ''' exception is shown to the user, and the grid keeps whatever rows were loaded before the
    ''' failure.
    ''' </summary>
    Private Sub DoSearch()

        Try

            ' The connection is opened only when it is not already open, and the Finally block
            ' closes it. It stays open only for the length of one search.
            If cn.State <> ConnectionState.Open Then cn.Open()

            '-- Clear grid rows
            flxCopySO.Rows.Count = 1

            '-- Turn off grid redraw to speed things up when filling with data
            '-- Turn on after data fill complete
            flxCopySO.Redraw = False

            ' A new command is created on every call, so parameters added by an earlier search
            ' never carry over to this one.
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = cn
            Dim cs As CellStyle

            Dim SQL As String = ""

            ' In bookmark mode only headers with bitBookmark = 1 are listed. Category 0 joins
            ' orders (intDocType 1) and quotes (intDocType 2) with UNION ALL, category 1 lists
            ' only orders and category 2 lists only quotes. Category 0 has no customer filter,
            ' which matches the combo handler hiding the customer controls for that index.
            If blnBookmark Then
                Select Case cboBookmarks.SelectedIndex
                    Case Is = 0
                        ' Every query selects a constant bookmark-type parameter as its last
                        ' column. That value ends up in grid column 13, where the double-click
                        ' handler reads it to choose which sales form to open. Discount or tax
                        ' detail lines (bitDiscountTax = 1) and headers with a negative total are
                        ' left out.
                        SQL = "SELECT HDR.strOrdDocID, HDR.dteJournalDate, CUS.strCustDesc AS strCustVendDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty AS decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc AS decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType FROM tblOrderDoc HDR " _
                                 & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                 & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                 & "WHERE HDR.intDocType = 1 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND HDR.bitBookmark = 1 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType", PL_BookmarkType.SalesOrder)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                            ' The % wildcards make this a substring match on the document ID. The
                            ' parameter is added only once, but both halves of the UNION refer to
                            ' it by name.
                            cmd.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
                        End If

                        ' UNION ALL keeps every row from both halves. Each half has its own WHERE
                        ' clause, so the search filter must be appended to this second half as
                        ' well.
                        SQL = SQL & " UNION ALL SELECT HDR.strOrdDocID, HDR.dteJournalDate, CUS.strCustDesc AS strCustVendDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty AS decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc AS decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType1 FROM tblOrderDoc HDR " _
                                  & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                  & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                  & "WHERE HDR.intDocType = 2 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND HDR.bitBookmark = 1 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType1", PL_BookmarkType.SalesQuote)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                        End If

                        ' Sorting by date and document ID before line number keeps all lines of
                        ' one document next to each other. The grid's Subtotal call needs this,
                        ' because it starts a new group each time the value in column 0 changes.
                        SQL = SQL + "ORDER BY HDR.dteJournalDate DESC, HDR.strOrdDocID DESC, DTL.intLineNo"
                        '---------------------------------------------
                    Case Is = 1
                        SQL = "SELECT HDR.strOrdDocID, HDR.dteJournalDate, CUS.strCustDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType FROM tblOrderDoc HDR " _
                                 & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                 & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                 & "WHERE HDR.intDocType = 1 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND HDR.bitBookmark = 1 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType", PL_BookmarkType.SalesOrder)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                            cmd.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
                        End If

                        ' When txtName has text, results must match the header's strCustName
                        ' exactly. txtName holds the customer number returned by the picker, or
                        ' whatever the user typed.
                        If Len(txtName.Text) > 0 And (ViewType = 0 Or ViewType = 0 Or ViewType = 2) Then
                            SQL = SQL & " AND HDR.strCustName = @SQCustName "
                            cmd.Parameters.AddWithValue("@SQCustName", txtName.Text)
                        End If
                        SQL = SQL + "ORDER BY HDR.dteJournalDate DESC, HDR.strOrdDocID DESC, DTL.intLineNo"
                        '--------------------------------------------
                    Case Is = 2
                        SQL = "SELECT HDR.strOrdDocID, HDR.dteJournalDate, CUS.strCustDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType1 FROM tblOrderDoc HDR " _
                                & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                & "WHERE HDR.intDocType = 2 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND HDR.bitBookmark = 1 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType1", PL_BookmarkType.SalesQuote)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                            cmd.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
                        End If

                        If Len(txtName.Text) > 0 And (ViewType = 0 Or ViewType = 1 Or ViewType = 2) Then
                            SQL = SQL & " AND HDR.strCustName = @SQCustName "
                            cmd.Parameters.AddWithValue("@SQCustName", txtName.Text)
                        End If
                        SQL = SQL + "ORDER BY HDR.dteJournalDate DESC, HDR.strOrdDocID DESC, DTL.intLineNo"
                End Select
            Else
                ' Outside bookmark mode the view type picks the query: 0 lists orders, 1 lists
                ' quotes and 2 lists both through a UNION ALL. No bookmark flag is applied in any
                ' of these.
                Select Case ViewType
                    Case 0
                        SQL = "SELECT HDR.strOrdDocID, HDR.dteJournalDate, CUS.strCustDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType FROM tblOrderDoc HDR " _
                                & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                & "WHERE HDR.intDocType = 1 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType", PL_BookmarkType.SalesOrder)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                            cmd.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
                        End If

                        If Len(txtName.Text) > 0 Then
                            SQL = SQL & " AND HDR.strCustName = @SQCustName "
                            cmd.Parameters.AddWithValue("@SQCustName", txtName.Text)
                        End If

                        SQL = SQL + "ORDER BY HDR.dteJournalDate DESC, HDR.strOrdDocID DESC, DTL.intLineNo"
                    Case 1
                        SQL = "SELECT HDR.strOrdDocID, HDR.dteJournalDate, CUS.strCustDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType FROM tblOrderDoc HDR " _
                                & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                 & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                 & "WHERE HDR.intDocType = 2 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType", PL_BookmarkType.SalesQuote)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                            cmd.Parameters.AddWithValue("@SQSearch", "%" & txtSearch.Text & "%")
                        End If

                        If Len(txtName.Text) > 0 Then
                            SQL = SQL & " AND HDR.strCustName = @SQCustName "
                            cmd.Parameters.AddWithValue("@SQCustName", txtName.Text)
                        End If

                        SQL = SQL + "ORDER BY HDR.dteJournalDate DESC, HDR.strOrdDocID DESC, DTL.intLineNo"
                    Case 2
                        ' The first column gets the alias strInvOrdDocID, and that alias names it
                        ' in the combined result. The ORDER BY at the end of this query refers to
                        ' the column by that name.
                        SQL = "SELECT HDR.strOrdDocID AS strInvOrdDocID, HDR.dteJournalDate, CUS.strCustDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType2 FROM tblOrderDoc HDR " _
                                & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                 & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                 & "WHERE HDR.intDocType = 1 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType2", PL_BookmarkType.SalesOrder)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                        End If

                        If Len(txtName.Text) > 0 Then
                            SQL = SQL & " AND HDR.strCustName = @SQCustName "
                        End If

                        SQL = SQL & " UNION ALL SELECT HDR.strOrdDocID AS strInvOrdDocID, HDR.dteJournalDate, CUS.strCustDesc, DTL.strPartNumber, INV.decSumAvail, DTL.decQty, DTL.decPriceEaExc, DTL.strTaxCode, DTL.decLineTaxAmt, DTL.decLineTotInc, DTL.intLineNo, DTL.strPartDesc, @SQBookmarkType3 FROM tblOrderDoc HDR " _
                                 & "INNER JOIN tblOrderDocDT DTL ON HDR.strOrdDocID = DTL.strOrdDocID INNER JOIN tblInv INV ON DTL.strPartNumber = INV.strPartNumber " _
                                  & "INNER JOIN tblCustomers CUS ON HDR.strCustName = CUS.strCustName " _
                                & "WHERE HDR.intDocType = 2 AND DTL.bitDiscountTax = 0 AND HDR.decTotal >= 0 AND (HDR.dteJournalDate BETWEEN @SQStart AND @SQEnd) "
                        cmd.Parameters.AddWithValue("@SQBookmarkType3", PL_BookmarkType.SalesQuote)

                        If Len(txtSearch.Text) > 0 Then
                            SQL = SQL & " AND HDR.strOrdDocID LIKE @SQSearch "
                        End If

                        If Len(txtName.Text) > 0 Then
                            SQL = SQL & " AND HDR.strCustName = @SQCustName "
                        End If

                        SQL = SQL + "ORDER BY HDR.dteJournalDate DESC, strInvOrdDocID DESC, DTL.intLineNo"
                End Select
            End If

            ' The text is assigned only after every optional clause has been appended. Parameters
            ' are matched by name, so adding the date parameters after this line still works.
            cmd.CommandText = SQL

            ' BETWEEN includes both ends, so documents dated on the start date or the end date are
            ' listed.
            cmd.Parameters.AddWithValue("@SQStart", dtpStart.Value())
            cmd.Parameters.AddWithValue("@SQEnd", dtpEnd.Value())

            ' The reader's column order must match the SELECT lists above. Grid column 3 is the
            ' tick box and always starts as False, so each reader column from 3 onward goes one
            ' grid column to the right. For example, reader column 5 (decQty) goes to grid column
            ' 6, and reader column 12 (bookmark type) goes to grid column 13. A NULL value makes
            ' the conversion throw, and the Catch below reports the error.
            Using dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
                Dim rowData As Row

                Do While dr.Read()
                    rowData = flxCopySO.Rows.Add
                    rowData.Item(0) = CStr(dr.Item(0))
                    rowData.Item(1) = CDate(dr.Item(1))
                    rowData.Item(2) = CStr(dr.Item(2))
                    rowData.Item(3) = False
                    rowData.Item(4) = CStr(dr.Item(3))
                    rowData.Item(5) = CDec(dr.Item(4))
                    rowData.Item(6) = CDec(dr.Item(5))
                    rowData.Item(7) = CDec(dr.Item(6))
                    rowData.Item(8) = CStr(dr.Item(7))
                    rowData.Item(9) = CDec(dr.Item(8))
                    rowData.Item(10) = CDec(dr.Item(9))
                    rowData.Item(11) = CInt(dr.Item(10))
                    rowData.Item(12) = CStr(dr.Item(11))
                    rowData.Item(13) = CInt(dr.Item(12))
                Loop

                dr.Close()
            End Using

            ' Earlier subtotal rows are removed before new ones are added. New total rows go above
            ' their document's lines, and the tree hangs on column 0.
            flxCopySO.Subtotal(AggregateEnum.Clear)
            flxCopySO.SubtotalPosition = SubtotalPositionEnum.AboveData
            flxCopySO.Tree.Column = 0
            flxCopySO.Tree.Style = TreeStyleFlags.CompleteLeaf

            ' This style applies to level-0 subtotal rows, which are the per-document totals added
            ' below.
            cs = flxCopySO.Styles(CellStyleEnum.Subtotal0)
            cs.BackColor = System.Drawing.Color.LightSkyBlue
            cs.ForeColor = Color.Black
            cs.Font = New Font(Me.Font, FontStyle.Bold)

            ' Each call sums one column for every group of rows sharing a column 0 value: quantity
            ' (6), unit price (7), line tax (9) and line total (10). {0} in the caption becomes
            ' the document ID. For example, a document with lines of quantity 2 and 3 gets a total
            ' row above them showing 5 in column 6.
            flxCopySO.Subtotal(AggregateEnum.Sum, 0, 0, flxCopySO.Cols(6).SafeIndex, "Total {0}")
            flxCopySO.Subtotal(AggregateEnum.Sum, 0, 0, flxCopySO.Cols(7).SafeIndex, "Total {0}")
            flxCopySO.Subtotal(AggregateEnum.Sum, 0, 0, flxCopySO.Cols(9).SafeIndex, "Total {0}")
            flxCopySO.Subtotal(AggregateEnum.Sum, 0, 0, flxCopySO.Cols(10).SafeIndex, "Total {0}")

            ' Freezes the document ID, date and name columns so they stay in view when the grid
            ' scrolls sideways.
            flxCopySO.Cols.Fixed = 3

            ' The tree is always shown fully expanded after a search, and the button text is set
            ' to match so the next click collapses it.
            flxCopySO.Tree.Show(1)
            btnCollapseExpand.Text = "Collapse All"

        Catch ex As Exception
            ' The Finally block below still runs after an error is shown.
            ErrorDialog.Show(ex, Me)
        Finally
            ' Redraw must come back on even after a failure, or the grid would stop repainting.
            ' Errors while closing are ignored so they do not replace the error already shown.
            flxCopySO.Redraw = True
            Try
                If cn.State <> ConnectionState.Closed Then cn.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Ignored while Load runs. Any other change switches to bookmark mode for good. Index 0 hides
    ''' the customer filter controls and uses a plain "Name" heading. Indexes 1 and 2 show the
    ''' controls for view types 0 and 2 and hide them for view type 1. Any other index changes no
    ''' controls. The grid is always searched again.
    ''' </summary>
    Private Sub cboBookmarks_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBookmarks.SelectedIndexChanged
        If blnLoadForm Then Exit Sub
        blnBookmark = True
        Select Case cboBookmarks.SelectedIndex
            Case Is = 0
                Me.Text = "View Bookmarks or Select Sales Documents to Copy"
                flxCopySO(0, 2) = "Name"
                ToolStripLabel2.Text = ":"
                ToolStripSeparator2.Visible = False
                ToolStripLabel2.Visible = False
                txtName.Visible = False
                btnCustLookup.Visible = False
            Case Is = 2, 1
                Me.Text = "View Bookmarks or Select Sales Documents to Copy"
                flxCopySO(0, 2) = PL_NameCustomer & " Name"
                ToolStripLabel2.Text = PL_NameCustomer & ":"
                Select Case ViewType
                    Case 0, 2
                        ToolStripSeparator2.Visible = True
                        ToolStripLabel2.Visible = True
                        txtName.Visible = True
                        btnCustLookup.Visible = True
                    Case Else
                        ToolStripSeparator2.Visible = False
                        ToolStripLabel2.Visible = False
                        txtName.Visible = False
                        btnCustLookup.Visible = False
                End Select
        End Select

        DoSearch()
    End Sub

    ''' <summary>
    ''' Opens the document on the current row in a sales form whose kind comes from grid column 13.
    ''' Subtotal rows have nothing in column 13, so Len returns 0 and the handler exits without
    ''' opening anything.
    ''' </summary>
    Private Sub flxCopySO_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles flxCopySO.DoubleClick
        If flxCopySO.Rows.Count = 1 Then Exit Sub
        If Len(flxCopySO.Item(flxCopySO.Row, 13)) = 0 Then Exit Sub
        Select Case flxCopySO.Item(flxCopySO.Row, 13)
            Case Is = PL_BookmarkType.SalesOrder
                ' The form is shown and made topmost before the document in column 0 is loaded, so
                ' it appears above this dialog.
                Dim SO As New frmSales(frmSales.SalesType.SalesOrder)
                SO.Show()
                SO.TopMost = True
                SO.LoadDocument(flxCopySO.Item(flxCopySO.Row, 0))
            Case Is = PL_BookmarkType.SalesQuote
                Dim SQ As New frmSales(frmSales.SalesType.Quote)
                SQ.Show()
                SQ.TopMost = True
                SQ.LoadDocument(flxCopySO.Item(flxCopySO.Row, 0))
        End Select
    End Sub

End Class
End Namespace
