' Stand-in for ComponentOne's C1FlexGrid control (C1.Win.C1FlexGrid.C1FlexGrid), which no registry
' serves. Own code, written from the program's callers, with only the members they call: an
' owner-drawn grid whose cells hold values, edited with a TextBox, raising the grid events the
' program handles (BeforeEdit, StartEdit, AfterEdit, KeyDownEdit, CellButtonClick, AfterDeleteRow).
'
' ColumnInfo, the column layout kept in a form's .resx, is read in this format:
'   <cols>,<fixedRows>,<fixedCols>,<defaultColWidth>,Columns:<col>{<Key>:<value>;...}<TAB><col>{...}...
' The four numbers set Cols.Count, Rows.Fixed, Cols.Fixed and the width of columns that set none.
' Each column entry (separated by tabs or line breaks) sets these keys, all optional:
'   Name, Caption (in double quotes), Width (pixels), Visible and AllowEditing (True/False),
'   DataType (a .NET type name such as System.Decimal; typed text is converted to it),
'   Format (for numbers and dates, e.g. #,##0.00), ComboList ("..." gives the cell a button).
' Example: 3,1,1,70,Columns:0{Width:22;}	1{Name:"Part";Caption:"Item";ComboList:"...";}	2{DataType:System.Decimal;Format:"#,##0.00";}
' StyleInfo is kept as given and not read.
'
' Keys: typing, Enter or F2 start the editor (double click too); in the editor Enter keeps the value,
' Escape drops it, Tab and Up/Down keep it and move. Arrows, Home/End and Page keys move; Tab moves
' across and out of the grid (KeyActionTab MoveAcrossOut); Space or a click ticks a Boolean cell.
' A click on a fixed column selects the row, which Delete removes when AllowDelete is set. With
' AutoClipboard, Ctrl+C copies the current cell and Ctrl+V pastes into it. VisualStyle, HighLight
' (the cursor is highlighted while the grid has the focus), AllowSorting, AllowResizing,
' AllowDragging and AllowAddNew are kept as set: the grid does not sort, resize, drag or add rows.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace C1.Win.C1FlexGrid

    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private Const ButtonWidth As Integer = 18
        Private ReadOnly mRows As RowCollection
        Private ReadOnly mCols As ColumnCollection
        Private ReadOnly mTree As GridTree
        Private ReadOnly mSubtotal0 As New CellStyle
        Private ReadOnly vsbRows As New VScrollBar
        Private ReadOnly hsbCols As New HScrollBar
        Private WithEvents txtEditor As TextBox
        Private mRow As Integer = -1
        Private mCol As Integer = -1
        Private mRowSelected As Boolean
        Private mEditing As Boolean
        Private mEditRow As Integer
        Private mEditCol As Integer
        Private mRedraw As Boolean = True
        Private mColumnInfo As String

        Public Event BeforeEdit As EventHandler(Of RowColEventArgs)
        Public Event StartEdit As EventHandler(Of RowColEventArgs)
        Public Event AfterEdit As EventHandler(Of RowColEventArgs)
        Public Event KeyDownEdit As EventHandler(Of KeyEditEventArgs)
        Public Event CellButtonClick As EventHandler(Of RowColEventArgs)
        Public Event AfterDeleteRow As EventHandler(Of RowColEventArgs)

        Public Property AllowEditing As Boolean = True
        Public Property AllowDelete As Boolean
        Public Property AllowAddNew As Boolean
        Public Property AllowSorting As AllowSortingEnum
        Public Property AllowResizing As AllowResizingEnum
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AutoClipboard As Boolean
        Public Property ExtendLastCol As Boolean
        Public Property HighLight As HighLightEnum
        Public Property KeyActionTab As KeyActionEnum = KeyActionEnum.MoveAcrossOut
        ''' <summary>
        ''' This property is stored but never read here. Enter in the editor keeps the value and
        ''' leaves the cursor on the same cell. C1FlexGrid instead acts on KeyActionEnter, which by
        ''' default moves the cursor down.
        ''' </summary>
        Public Property KeyActionEnter As KeyActionEnum
        Public Property VisualStyle As VisualStyle
        ''' <summary>
        ''' This property is stored but never read here: OnPaint always draws a one-pixel border. In
        ''' C1FlexGrid, BorderStyle None draws no border.
        ''' </summary>
        Public Property BorderStyle As Util.BaseControls.BorderStyleEnum
        ''' <summary>
        ''' This property is stored but never read here: Subtotal always inserts its total rows
        ''' above their group. C1FlexGrid places them above or below the data according to
        ''' SubtotalPosition.
        ''' </summary>
        Public Property SubtotalPosition As SubtotalPositionEnum
        Public Property StyleInfo As String

        Public Sub New()
            mRows = New RowCollection(Me)
            mCols = New ColumnCollection(Me)
            mTree = New GridTree(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Window
            TabStop = True
            vsbRows.Visible = False
            hsbCols.Visible = False
            AddHandler vsbRows.ValueChanged, AddressOf Scrolled
            AddHandler hsbCols.ValueChanged, AddressOf Scrolled
            Controls.Add(vsbRows)
            Controls.Add(hsbCols)
        End Sub

#Region "Cells, rows and columns"

        ''' <summary>The value of a cell; row 0 holds the column captions.</summary>
        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Return mRows(row)(col)
            End Get
            Set(ByVal value As Object)
                mRows(row)(col) = value
            End Set
        End Property

        Public ReadOnly Property Rows As RowCollection
            Get
                Return mRows
            End Get
        End Property

        Public ReadOnly Property Cols As ColumnCollection
            Get
                Return mCols
            End Get
        End Property

        Public ReadOnly Property Tree As GridTree
            Get
                Return mTree
            End Get
        End Property

        Public ReadOnly Property Styles(ByVal kind As CellStyleEnum) As CellStyle
            Get
                ' Every CellStyleEnum kind returns this one style in this stub, and painting reads
                ' it only for subtotal rows. In C1FlexGrid, Styles holds a separate style for each
                ' kind, such as Normal, Fixed and Subtotal0.
                Return mSubtotal0
            End Get
        End Property

        ''' <summary>The column layout (format in this file's top comment); setting it makes the columns.</summary>
        Public Property ColumnInfo As String
            Get
                Return mColumnInfo
            End Get
            Set(ByVal value As String)
                mColumnInfo = value
                If String.IsNullOrEmpty(value) Then Return
                Dim intAt As Integer = value.IndexOf("Columns:", StringComparison.Ordinal)
                Dim strHead As String() = If(intAt < 0, value, value.Substring(0, intAt)).Split(","c)
                mCols.Count = CInt(strHead(0))
                mRows.Fixed = CInt(strHead(1))
                mCols.Fixed = CInt(strHead(2))
                If strHead.Length > 3 AndAlso strHead(3).Trim.Length > 0 Then mCols.DefaultSize = CInt(strHead(3))
                If intAt < 0 Then Return
                For Each strEntry As String In value.Substring(intAt + 8).Split(New Char() {ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim intOpen As Integer = strEntry.IndexOf("{"c)
                    If intOpen < 0 Then Continue For
                    Dim oCol As Column = mCols(CInt(strEntry.Substring(0, intOpen)))
                    For Each strSetting As String In SplitSettings(strEntry.Substring(intOpen + 1, strEntry.LastIndexOf("}"c) - intOpen - 1))
                        Dim intColon As Integer = strSetting.IndexOf(":"c)
                        Dim strValue As String = strSetting.Substring(intColon + 1).Trim.Trim(""""c)
                        Select Case strSetting.Substring(0, intColon).Trim
                            Case "Name" : oCol.Name = strValue
                            Case "Caption" : oCol.Caption = strValue
                            Case "Width" : oCol.Width = CInt(strValue)
                            Case "Visible" : oCol.Visible = CBool(strValue)
                            Case "AllowEditing" : oCol.AllowEditing = CBool(strValue)
                            Case "DataType" : oCol.DataType = Type.GetType(strValue, True)
                            Case "Format" : oCol.Format = strValue
                            Case "ComboList" : oCol.ComboList = strValue
                            ' In this stub, any key outside this list throws a FormatException.
                            ' C1FlexGrid's own ColumnInfo accepts more keys, such as Style.
                            Case Else : Throw New FormatException("ColumnInfo: unknown key in " & strSetting)
                        End Select
                    Next
                Next
            End Set
        End Property

        ''' <summary>Splits "a:1;b:"x;y";" at the semicolons outside double quotes.</summary>
        Private Shared Function SplitSettings(ByVal strBody As String) As List(Of String)
            Dim lst As New List(Of String)
            Dim intStart As Integer = 0
            Dim blnQuoted As Boolean = False
            For i As Integer = 0 To strBody.Length
                If i = strBody.Length OrElse (strBody(i) = ";"c AndAlso Not blnQuoted) Then
                    If strBody.Substring(intStart, i - intStart).Trim.Length > 0 Then lst.Add(strBody.Substring(intStart, i - intStart))
                    intStart = i + 1
                ElseIf strBody(i) = """"c Then
                    blnQuoted = Not blnQuoted
                End If
            Next
            Return lst
        End Function

        Friend Sub CheckCol(ByVal col As Integer)
            If col < 0 OrElse col >= mCols.Count Then Throw New IndexOutOfRangeException("Column " & col & " is not in the grid.")
        End Sub

        ''' <summary>Called after any change of cells, rows or columns: keeps the cursor on a cell and repaints.</summary>
        Friend Sub GridChanged()
            If mEditing AndAlso (mEditRow >= mRows.Count OrElse mEditCol >= mCols.Count) Then FinishEditing(True)
            If mRow >= mRows.Count Then mRow = mRows.Count - 1
            If mRow < mRows.Fixed Then mRow = If(mRows.Count > mRows.Fixed, mRows.Fixed, -1)
            If mCol < mCols.Fixed OrElse mCol >= mCols.Count OrElse Not (mCol >= 0 AndAlso mCols(mCol).Visible) Then
                Dim lst As List(Of Integer) = ScrollCols()
                mCol = If(lst.Count > 0, lst(0), -1)
            End If
            If mRedraw Then Invalidate()
        End Sub

        ''' <summary>Switched off while many cells are filled; painting waits until it is on again.</summary>
        Public Property Redraw As Boolean
            Get
                Return mRedraw
            End Get
            Set(ByVal value As Boolean)
                mRedraw = value
                If value Then Invalidate()
            End Set
        End Property

        ''' <summary>Fits each row's height to the wrapped text of its visible cells.</summary>
        Public Sub AutoSizeRows()
            For r As Integer = 0 To mRows.Count - 1
                Dim intHeight As Integer = mRows.DefaultSize
                For Each c As Integer In VisibleCols(0)
                    Dim sz As Size = TextRenderer.MeasureText(CellText(r, c), CellFont(r, c), New Size(Math.Max(1, mCols(c).Width - 4), Integer.MaxValue), TextFormatFlags.WordBreak)
                    intHeight = Math.Max(intHeight, sz.Height + 6)
                Next
                mRows(r).Height = intHeight
            Next
            GridChanged()
        End Sub

        Public Sub Subtotal(ByVal aggregate As AggregateEnum)
            Subtotal(aggregate, 0, 0, 0, Nothing)
        End Sub

        ''' <summary>
        ''' Clear removes the total rows. Sum puts a total row above each run of rows with equal values in
        ''' column groupOn (its caption, caption formatted with that value, in column groupOn) holding the
        ''' sum of column totalOn over the run; a later call for the same level adds its column to the
        ''' same total rows. The total rows are the outline tree's nodes.
        ''' </summary>
        Public Sub Subtotal(ByVal aggregate As AggregateEnum, ByVal level As Integer, ByVal groupOn As Integer, ByVal totalOn As Integer, ByVal caption As String)
            Dim r As Integer = mRows.Fixed
            If aggregate = AggregateEnum.Clear Then
                mRows.List.RemoveAll(Function(x) x.IsNode)
                mTree.Apply()
                Return
            End If
            ' Every aggregate other than Clear is treated as a sum in this stub. C1FlexGrid
            ' computes the aggregate that was asked for, such as Count, Average or Max.
            While r < mRows.Count
                If mRows(r).IsNode Then
                    r += 1
                    Continue While
                End If
                Dim oKey As Object = mRows(r)(groupOn)
                Dim intFirst As Integer = r
                Dim decSum As Decimal = 0
                While r < mRows.Count AndAlso Not mRows(r).IsNode AndAlso Equals(mRows(r)(groupOn), oKey)
                    If IsNumeric(mRows(r)(totalOn)) Then decSum += CDec(mRows(r)(totalOn))
                    r += 1
                End While
                Dim oNode As Row
                If intFirst > mRows.Fixed AndAlso mRows(intFirst - 1).IsNode AndAlso mRows(intFirst - 1).Level = level Then
                    oNode = mRows(intFirst - 1)
                Else
                    oNode = mRows.Insert(intFirst)
                    oNode.IsNode = True
                    oNode.Level = level
                    oNode(groupOn) = String.Format(caption, oKey)
                    r += 1
                End If
                oNode(totalOn) = decSum
            End While
            mTree.Apply()
        End Sub

#End Region

#Region "Cursor and selection"

        ''' <summary>The cursor's row (-1 when the grid has no data rows).</summary>
        Public Property Row As Integer
            Get
                Return mRow
            End Get
            Set(ByVal value As Integer)
                [Select](value, mCol, True)
            End Set
        End Property

        ''' <summary>The cursor's column.</summary>
        Public Property Col As Integer
            Get
                Return mCol
            End Get
            Set(ByVal value As Integer)
                [Select](mRow, value, True)
            End Set
        End Property

        ''' <summary>The selected cells: the cursor's cell, or its whole row after a click on a fixed column.</summary>
        Public ReadOnly Property Selection As CellRange
            Get
                If mRowSelected Then Return New CellRange(mRow, mCols.Fixed, mRow, mCols.Count - 1)
                Return New CellRange(mRow, mCol, mRow, mCol)
            End Get
        End Property

        ''' <summary>Moves the cursor to a cell, ending any edit; show scrolls it into view.</summary>
        Public Overloads Sub [Select](ByVal row As Integer, ByVal col As Integer, ByVal show As Boolean)
            FinishEditing(False)
            If row < mRows.Fixed OrElse row >= mRows.Count OrElse col < mCols.Fixed OrElse col >= mCols.Count Then Return
            mRow = row
            mCol = col
            mRowSelected = False
            If show Then ShowCell(row, col)
            Invalidate()
        End Sub

        ''' <summary>Scrolls so that the cell is in view.</summary>
        Public Sub ShowCell(ByVal row As Integer, ByVal col As Integer)
            UpdateScrollBars()
            Dim intIndex As Integer = ScrollRows().IndexOf(row)
            If intIndex >= 0 Then
                If intIndex < vsbRows.Value Then vsbRows.Value = intIndex
                If intIndex > LastInView(vsbRows.Value, ScrollRows(), False) Then vsbRows.Value = FirstToShow(intIndex, ScrollRows(), False)
            End If
            intIndex = ScrollCols().IndexOf(col)
            If intIndex >= 0 Then
                If intIndex < hsbCols.Value Then hsbCols.Value = intIndex
                If intIndex > LastInView(hsbCols.Value, ScrollCols(), True) Then hsbCols.Value = FirstToShow(intIndex, ScrollCols(), True)
            End If
            Invalidate()
        End Sub

        Private Function ScrollRows() As List(Of Integer)
            Dim lst As New List(Of Integer)
            For r As Integer = mRows.Fixed To mRows.Count - 1
                If mRows(r).Visible Then lst.Add(r)
            Next
            Return lst
        End Function

        Private Function ScrollCols() As List(Of Integer)
            Return VisibleCols(mCols.Fixed)
        End Function

        Private Function VisibleCols(ByVal intFrom As Integer) As List(Of Integer)
            Dim lst As New List(Of Integer)
            For c As Integer = intFrom To mCols.Count - 1
                If mCols(c).Visible Then lst.Add(c)
            Next
            Return lst
        End Function

        Private Function RowHeight(ByVal r As Integer) As Integer
            Return If(mRows(r).Height > 0, mRows(r).Height, mRows.DefaultSize)
        End Function

        Private Function Extent(ByVal i As Integer, ByVal blnCols As Boolean) As Integer
            Return If(blnCols, mCols(i).Width, RowHeight(i))
        End Function

        ''' <summary>The room left for scrolling rows (or columns) beside the fixed ones and the scroll bars.</summary>
        Private Function Room(ByVal blnCols As Boolean) As Integer
            Dim rc As Rectangle = DataArea()
            Dim intFixed As Integer = 0
            If blnCols Then
                For Each c As Integer In VisibleCols(0)
                    If c < mCols.Fixed Then intFixed += mCols(c).Width
                Next
                Return rc.Width - intFixed
            End If
            For r As Integer = 0 To Math.Min(mRows.Fixed, mRows.Count) - 1
                intFixed += RowHeight(r)
            Next
            Return rc.Height - intFixed
        End Function

        ''' <summary>The index, in lst, of the last item wholly in view when scrolled to intTop.</summary>
        Private Function LastInView(ByVal intTop As Integer, ByVal lst As List(Of Integer), ByVal blnCols As Boolean) As Integer
            Dim intUsed As Integer = 0
            Dim i As Integer = intTop
            While i < lst.Count
                intUsed += Extent(lst(i), blnCols)
                If intUsed > Room(blnCols) Then Exit While
                i += 1
            End While
            Return Math.Max(intTop, i - 1)
        End Function

        ''' <summary>The smallest scroll position that shows lst(intLast) wholly.</summary>
        Private Function FirstToShow(ByVal intLast As Integer, ByVal lst As List(Of Integer), ByVal blnCols As Boolean) As Integer
            Dim intUsed As Integer = 0
            Dim i As Integer = intLast
            While i >= 0
                intUsed += Extent(lst(i), blnCols)
                If intUsed > Room(blnCols) Then Exit While
                i -= 1
            End While
            Return Math.Min(intLast, i + 1)
        End Function

        Private Function DataArea() As Rectangle
            Dim rc As Rectangle = ClientRectangle
            rc.Inflate(-1, -1)
            If vsbRows.Visible Then rc.Width -= vsbRows.Width
            If hsbCols.Visible Then rc.Height -= hsbCols.Height
            Return rc
        End Function

        Private Sub UpdateScrollBars()
            For intPass As Integer = 1 To 2
                SetScrollBar(vsbRows, ScrollRows(), False)
                SetScrollBar(hsbCols, ScrollCols(), True)
            Next
            Dim rc As Rectangle = DataArea()
            vsbRows.SetBounds(rc.Right, rc.Top, vsbRows.Width, rc.Height)
            hsbCols.SetBounds(rc.Left, rc.Bottom, rc.Width, hsbCols.Height)
        End Sub

        Private Sub SetScrollBar(ByVal sb As ScrollBar, ByVal lst As List(Of Integer), ByVal blnCols As Boolean)
            Dim intMaxTop As Integer = If(lst.Count = 0, 0, FirstToShow(lst.Count - 1, lst, blnCols))
            If sb.Visible <> (intMaxTop > 0) Then sb.Visible = intMaxTop > 0
            Dim intPage As Integer = Math.Max(1, lst.Count - intMaxTop)
            If sb.Value > intMaxTop Then sb.Value = intMaxTop
            sb.LargeChange = intPage
            sb.Maximum = intMaxTop + intPage - 1
        End Sub

        Private Sub Scrolled(ByVal sender As Object, ByVal e As EventArgs)
            FinishEditing(False)
            Invalidate()
        End Sub

        ''' <summary>The displayed columns as {column, x, width}, fixed ones first.</summary>
        Private Function ColumnSpans() As List(Of Integer())
            Dim lst As New List(Of Integer())
            Dim rc As Rectangle = DataArea()
            Dim x As Integer = rc.Left
            Dim lstScroll As List(Of Integer) = ScrollCols()
            Dim lstShown As List(Of Integer) = VisibleCols(0)
            lstShown.RemoveRange(lstShown.Count - lstScroll.Count, Math.Min(hsbCols.Value, lstScroll.Count))
            For Each c As Integer In lstShown
                If x >= rc.Right Then Exit For
                Dim w As Integer = mCols(c).Width
                If ExtendLastCol AndAlso lstScroll.Count > 0 AndAlso c = lstScroll(lstScroll.Count - 1) Then w = Math.Max(w, rc.Right - x)
                lst.Add(New Integer() {c, x, w})
                x += w
            Next
            Return lst
        End Function

        ''' <summary>The displayed rows as {row, y, height}, fixed ones first.</summary>
        Private Function RowSpans() As List(Of Integer())
            Dim lst As New List(Of Integer())
            Dim rc As Rectangle = DataArea()
            Dim y As Integer = rc.Top
            Dim lstShown As List(Of Integer) = ScrollRows()
            lstShown.RemoveRange(0, Math.Min(vsbRows.Value, lstShown.Count))
            For r As Integer = Math.Min(mRows.Fixed, mRows.Count) - 1 To 0 Step -1
                lstShown.Insert(0, r)
            Next
            For Each r As Integer In lstShown
                If y >= rc.Bottom Then Exit For
                lst.Add(New Integer() {r, y, RowHeight(r)})
                y += RowHeight(r)
            Next
            Return lst
        End Function

        Private Function CellRect(ByVal row As Integer, ByVal col As Integer) As Rectangle
            For Each r As Integer() In RowSpans()
                If r(0) <> row Then Continue For
                For Each c As Integer() In ColumnSpans()
                    If c(0) = col Then Return New Rectangle(c(1), r(1), c(2), r(2))
                Next
            Next
            Return Rectangle.Empty
        End Function

        Private Function HitTest(ByVal pt As Point, ByRef row As Integer, ByRef col As Integer) As Boolean
            row = -1
            col = -1
            If Not DataArea().Contains(pt) Then Return False
            For Each r As Integer() In RowSpans()
                If pt.Y >= r(1) AndAlso pt.Y < r(1) + r(2) Then row = r(0)
            Next
            For Each c As Integer() In ColumnSpans()
                If pt.X >= c(1) AndAlso pt.X < c(1) + c(2) Then col = c(0)
            Next
            Return row >= 0 AndAlso col >= 0
        End Function

        ''' <summary>Moves the cursor by rows and columns, skipping hidden ones.</summary>
        Private Sub MoveBy(ByVal intRows As Integer, ByVal intCols As Integer)
            Dim lstRows As List(Of Integer) = ScrollRows()
            Dim lstCols As List(Of Integer) = ScrollCols()
            If mRow < 0 OrElse lstRows.Count = 0 OrElse lstCols.Count = 0 Then Return
            Dim r As Integer = Math.Max(0, Math.Min(lstRows.Count - 1, lstRows.IndexOf(mRow) + intRows))
            Dim c As Integer = Math.Max(0, Math.Min(lstCols.Count - 1, lstCols.IndexOf(mCol) + intCols))
            [Select](lstRows(r), lstCols(c), True)
        End Sub

        ''' <summary>Tab: the next column, then the next row's first; past the last cell the focus leaves the grid.</summary>
        Private Sub TabMove(ByVal blnForward As Boolean)
            Dim lstRows As List(Of Integer) = ScrollRows()
            Dim lstCols As List(Of Integer) = ScrollCols()
            Dim r As Integer = lstRows.IndexOf(mRow)
            Dim c As Integer = lstCols.IndexOf(mCol) + If(blnForward, 1, -1)
            If c < 0 OrElse c >= lstCols.Count Then
                r += If(blnForward, 1, -1)
                c = If(blnForward, 0, lstCols.Count - 1)
            End If
            If r < 0 OrElse r >= lstRows.Count OrElse lstCols.Count = 0 Then
                If Parent IsNot Nothing Then Parent.SelectNextControl(Me, blnForward, True, True, True)
                Return
            End If
            [Select](lstRows(r), lstCols(c), True)
        End Sub

#End Region

#Region "Editing"

        ''' <summary>The cell editor while a cell is being edited, else Nothing.</summary>
        Public ReadOnly Property Editor As Control
            Get
                Return If(mEditing, txtEditor, Nothing)
            End Get
        End Property

        Private Function CanEdit(ByVal row As Integer, ByVal col As Integer) As Boolean
            Return AllowEditing AndAlso row >= mRows.Fixed AndAlso row < mRows.Count AndAlso col >= mCols.Fixed AndAlso col < mCols.Count _
                AndAlso mCols(col).AllowEditing AndAlso Not mRows(row).IsNode
        End Function

        Private Function IsBoolean(ByVal col As Integer) As Boolean
            Return col >= 0 AndAlso col < mCols.Count AndAlso mCols(col).DataType Is GetType(Boolean)
        End Function

        Private Function HasButton(ByVal row As Integer, ByVal col As Integer) As Boolean
            ' Only a ComboList of exactly "..." does anything here, giving the cell a button. A
            ' list of items separated by "|" gives no drop-down in this stub, unlike C1FlexGrid,
            ' which shows those items as a list to choose from.
            Return CanEdit(row, col) AndAlso mCols(col).ComboList = "..."
        End Function

        ''' <summary>Shows the editor on the cursor's cell, after BeforeEdit and StartEdit let it.</summary>
        Private Sub StartEditing(ByVal strTyped As String)
            Dim row As Integer = mRow
            Dim col As Integer = mCol
            If mEditing OrElse Not CanEdit(row, col) Then Return
            If IsBoolean(col) Then
                ToggleCell(row, col)
                Return
            End If
            Dim e As New RowColEventArgs(row, col)
            RaiseEvent BeforeEdit(Me, e)
            If e.Cancel Then Return
            ShowCell(row, col)
            If txtEditor Is Nothing Then
                txtEditor = New TextBox With {.BorderStyle = System.Windows.Forms.BorderStyle.None, .Visible = False}
                Controls.Add(txtEditor)
            End If
            Dim oValue As Object = mRows(row)(col)
            txtEditor.Text = If(strTyped, If(oValue Is Nothing, "", Convert.ToString(oValue, CultureInfo.CurrentCulture)))
            txtEditor.Font = Font
            mEditRow = row
            mEditCol = col
            mEditing = True
            e = New RowColEventArgs(row, col)
            RaiseEvent StartEdit(Me, e)
            If e.Cancel Then mEditing = False
            If Not mEditing Then Return
            Dim rc As Rectangle = CellRect(row, col)
            If HasButton(row, col) Then rc.Width -= ButtonWidth
            txtEditor.SetBounds(rc.X + 2, rc.Y + Math.Max(1, (rc.Height - txtEditor.Height) \ 2), Math.Max(1, rc.Width - 3), txtEditor.Height)
            txtEditor.Visible = True
            txtEditor.Focus()
            If strTyped Is Nothing Then txtEditor.SelectAll() Else txtEditor.Select(txtEditor.TextLength, 0)
        End Sub

        Public Sub FinishEditing()
            FinishEditing(False)
        End Sub

        ''' <summary>Ends the edit: cancel drops the typed text; else it is converted to the column's DataType,
        ''' stored and AfterEdit raised. Text that does not convert is dropped.</summary>
        Public Sub FinishEditing(ByVal cancel As Boolean)
            If Not mEditing Then Return
            mEditing = False
            Dim blnFocused As Boolean = txtEditor.Focused
            txtEditor.Visible = False
            If blnFocused Then Focus()
            Invalidate()
            If cancel Then Return
            Dim oValue As Object
            Try
                oValue = ParseValue(txtEditor.Text, mCols(mEditCol).DataType)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException
                Return
            End Try
            mRows(mEditRow)(mEditCol) = oValue
            RaiseEvent AfterEdit(Me, New RowColEventArgs(mEditRow, mEditCol))
        End Sub

        Private Shared Function ParseValue(ByVal strText As String, ByVal oType As Type) As Object
            If strText.Length = 0 Then Return Nothing
            If oType Is Nothing OrElse oType Is GetType(String) OrElse oType Is GetType(Object) Then Return strText
            Return Convert.ChangeType(strText, oType, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>Ticks or clears a Boolean cell, raising BeforeEdit and AfterEdit.</summary>
        Private Sub ToggleCell(ByVal row As Integer, ByVal col As Integer)
            If Not CanEdit(row, col) Then Return
            Dim e As New RowColEventArgs(row, col)
            RaiseEvent BeforeEdit(Me, e)
            If e.Cancel Then Return
            mRows(row)(col) = Not CBool(If(mRows(row)(col), False))
            RaiseEvent AfterEdit(Me, New RowColEventArgs(row, col))
        End Sub

        Private Sub txtEditor_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles txtEditor.PreviewKeyDown
            Select Case e.KeyCode
                Case Keys.Tab, Keys.Enter, Keys.Escape, Keys.Up, Keys.Down
                    e.IsInputKey = True
            End Select
        End Sub

        Private Sub txtEditor_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtEditor.KeyDown
            Dim ke As New KeyEditEventArgs(mEditRow, mEditCol, e.KeyData)
            RaiseEvent KeyDownEdit(Me, ke)
            If ke.Handled Then
                e.SuppressKeyPress = True
                Return
            End If
            Select Case e.KeyCode
                Case Keys.Enter
                    FinishEditing(False)
                Case Keys.Escape
                    FinishEditing(True)
                Case Keys.Tab
                    FinishEditing(False)
                    If KeyActionTab = KeyActionEnum.MoveAcrossOut Then TabMove(Not e.Shift)
                Case Keys.Up, Keys.Down
                    FinishEditing(False)
                    MoveBy(If(e.KeyCode = Keys.Up, -1, 1), 0)
                Case Else
                    Return
            End Select
            e.SuppressKeyPress = True
        End Sub

        Private Sub txtEditor_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtEditor.Leave
            FinishEditing(False)
        End Sub

#End Region

#Region "Keyboard and mouse"

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Escape, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ' A typed character starts the editor; it is not a mnemonic of the form's menus.
        Protected Overrides Function IsInputChar(ByVal charCode As Char) As Boolean
            Return True
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse mRow < 0 OrElse mCol < 0 Then Return
            Dim intPage As Integer = Math.Max(1, vsbRows.LargeChange)
            Select Case e.KeyCode
                Case Keys.Up : MoveBy(-1, 0)
                Case Keys.Down : MoveBy(1, 0)
                Case Keys.Left : MoveBy(0, -1)
                Case Keys.Right : MoveBy(0, 1)
                Case Keys.PageUp : MoveBy(-intPage, 0)
                Case Keys.PageDown : MoveBy(intPage, 0)
                Case Keys.Home : MoveBy(0, -mCols.Count)
                Case Keys.End : MoveBy(0, mCols.Count)
                Case Keys.Tab
                    If KeyActionTab <> KeyActionEnum.MoveAcrossOut Then Return
                    TabMove(Not e.Shift)
                Case Keys.Enter, Keys.F2 : StartEditing(Nothing)
                Case Keys.Space
                    If Not IsBoolean(mCol) Then Return
                    ToggleCell(mRow, mCol)
                Case Keys.Delete
                    If Not (AllowDelete AndAlso mRowSelected) Then Return
                    Dim row As Integer = mRow
                    mRows.Remove(row)
                    RaiseEvent AfterDeleteRow(Me, New RowColEventArgs(row, -1))
                Case Keys.C, Keys.V
                    If Not (AutoClipboard AndAlso e.Control) Then Return
                    If e.KeyCode = Keys.C Then
                        If CellText(mRow, mCol).Length > 0 Then Clipboard.SetText(CellText(mRow, mCol))
                    ElseIf CanEdit(mRow, mCol) AndAlso Clipboard.ContainsText Then
                        StartEditing(Clipboard.GetText)
                        FinishEditing(False)
                    End If
                Case Else
                    Return
            End Select
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse IsBoolean(mCol) Then Return
            StartEditing(e.KeyChar.ToString)
            e.Handled = True
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim row, col As Integer
            If Not HitTest(e.Location, row, col) Then
                Focus()
                Return
            End If
            If e.Button = MouseButtons.Left AndAlso row = mRow AndAlso col = mCol AndAlso HasButton(row, col) Then
                Dim rc As Rectangle = CellRect(row, col)
                If e.X >= rc.Right - ButtonWidth Then
                    Dim be As New RowColEventArgs(row, col)
                    RaiseEvent BeforeEdit(Me, be)
                    If Not be.Cancel Then RaiseEvent CellButtonClick(Me, New RowColEventArgs(row, col))
                    Return
                End If
            End If
            FinishEditing(False)
            Focus()
            If row < mRows.Fixed Then Return
            If mRows(row).IsNode AndAlso col = mTree.Column AndAlso e.Button = MouseButtons.Left Then
                mRows(row).Collapsed = Not mRows(row).Collapsed
                mTree.Apply()
            End If
            If col < mCols.Fixed Then
                mRow = row
                mRowSelected = True
                Invalidate()
                Return
            End If
            [Select](row, col, True)
            If e.Button = MouseButtons.Left AndAlso e.Clicks = 1 AndAlso IsBoolean(col) Then ToggleCell(row, col)
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If Not mRowSelected AndAlso Not IsBoolean(mCol) Then StartEditing(Nothing)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If Not vsbRows.Visible Then Return
            vsbRows.Value = Math.Max(0, Math.Min(vsbRows.Maximum - vsbRows.LargeChange + 1, vsbRows.Value - Math.Sign(e.Delta) * 3))
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

#End Region

#Region "Painting"

        Private Function CellText(ByVal row As Integer, ByVal col As Integer) As String
            Dim oValue As Object = mRows(row)(col)
            If oValue Is Nothing Then Return ""
            Dim strFormat As String = mCols(col).Format
            If row >= mRows.Fixed AndAlso Not String.IsNullOrEmpty(strFormat) AndAlso TypeOf oValue Is IFormattable Then
                Return DirectCast(oValue, IFormattable).ToString(strFormat, CultureInfo.CurrentCulture)
            End If
            Return Convert.ToString(oValue, CultureInfo.CurrentCulture)
        End Function

        Private Function CellFont(ByVal row As Integer, ByVal col As Integer) As Font
            If mRows(row).IsNode AndAlso mSubtotal0.Font IsNot Nothing Then Return mSubtotal0.Font
            Return Font
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Not mRedraw Then Return
            UpdateScrollBars()
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim lstCols As List(Of Integer()) = ColumnSpans()
            For Each r As Integer() In RowSpans()
                For Each c As Integer() In lstCols
                    DrawCell(g, r(0), c(0), New Rectangle(c(1), r(1), c(2), r(2)))
                Next
            Next
            ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub

        Private Sub DrawCell(ByVal g As Graphics, ByVal row As Integer, ByVal col As Integer, ByVal rc As Rectangle)
            Dim blnFixed As Boolean = row < mRows.Fixed OrElse col < mCols.Fixed
            Dim blnCursor As Boolean = row = mRow AndAlso (col = mCol OrElse (mRowSelected AndAlso Not blnFixed)) AndAlso Not blnFixed
            Dim clrBack As Color = BackColor
            Dim clrFore As Color = ForeColor
            If blnFixed Then
                clrBack = SystemColors.Control
                clrFore = SystemColors.ControlText
            ElseIf mRows(row).IsNode Then
                clrBack = mSubtotal0.BackColor
                clrFore = mSubtotal0.ForeColor
            End If
            If blnCursor AndAlso ContainsFocus Then
                clrBack = SystemColors.Highlight
                clrFore = SystemColors.HighlightText
            End If
            Using br As New SolidBrush(clrBack)
                g.FillRectangle(br, rc)
            End Using
            Using pn As New Pen(If(blnFixed, SystemColors.ControlDark, Color.LightGray))
                g.DrawLine(pn, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                g.DrawLine(pn, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
            End Using
            If blnCursor AndAlso Not ContainsFocus Then ControlPaint.DrawFocusRectangle(g, rc)
            Dim oValue As Object = mRows(row)(col)
            If Not blnFixed AndAlso IsBoolean(col) AndAlso TypeOf oValue Is Boolean Then
                ControlPaint.DrawCheckBox(g, rc.X + (rc.Width - 13) \ 2, rc.Y + (rc.Height - 13) \ 2, 13, 13, If(CBool(oValue), ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                Return
            End If
            Dim rcText As Rectangle = Rectangle.FromLTRB(rc.Left + 2, rc.Top + 1, rc.Right - 3, rc.Bottom - 1)
            Dim strText As String = CellText(row, col)
            If mRows(row).IsNode AndAlso col = mTree.Column Then strText = If(mRows(row).Collapsed, "+ ", "- ") & strText
            If row = mRow AndAlso col = mCol AndAlso HasButton(row, col) Then
                Dim rcButton As Rectangle = Rectangle.FromLTRB(rc.Right - ButtonWidth, rc.Top + 1, rc.Right - 1, rc.Bottom - 1)
                ControlPaint.DrawButton(g, rcButton, ButtonState.Normal)
                TextRenderer.DrawText(g, "...", Font, rcButton, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                rcText.Width -= ButtonWidth
            End If
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            If RowHeight(row) > mRows.DefaultSize Then flags = flags Or TextFormatFlags.WordBreak
            If Not blnFixed AndAlso IsNumeric(oValue) AndAlso Not TypeOf oValue Is String Then flags = flags Or TextFormatFlags.Right
            TextRenderer.DrawText(g, strText, CellFont(row, col), rcText, clrFore, flags)
        End Sub

#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
