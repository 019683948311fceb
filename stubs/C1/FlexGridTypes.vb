' Stand-in for the types around ComponentOne's C1FlexGrid (namespace C1.Win.C1FlexGrid), which no
' registry serves: rows, columns, the cell range, the subtotal style, the outline tree, the event
' arguments and the enums, with only the members the program calls. Own code, written from the
' program's callers. The grid itself is C1FlexGrid.vb.
Imports System.Drawing
Imports System.Windows.Forms

Namespace C1.Win.C1FlexGrid

    Public Enum AggregateEnum
        Clear
        Sum
    End Enum

    Public Enum SubtotalPositionEnum
        AboveData
    End Enum

    Public Enum TreeStyleFlags
        CompleteLeaf
    End Enum

    Public Enum CellStyleEnum
        Subtotal0
    End Enum

    Public Enum ClearFlags
        Content
    End Enum

    Public Enum VisualStyle
        Office2007Silver
    End Enum

    Public Enum KeyActionEnum
        None
        MoveAcrossOut
    End Enum

    Public Enum HighLightEnum
        WithFocus
    End Enum

    Public Enum AllowSortingEnum
        None
    End Enum

    Public Enum AllowResizingEnum
        Both
    End Enum

    Public Enum AllowDraggingEnum
        None
    End Enum

    ''' <summary>One grid row: its cell values by column, and its place in the outline tree.</summary>
    Public Class Row
        Private ReadOnly mGrid As C1FlexGrid
        Private mData As Object() = {}
        Friend Visible As Boolean = True
        Friend Height As Integer = -1
        Friend IsNode As Boolean
        Friend Level As Integer
        Friend Collapsed As Boolean

        Friend Sub New(ByVal grid As C1FlexGrid)
            mGrid = grid
        End Sub

        Default Public Property Item(ByVal col As Integer) As Object
            Get
                mGrid.CheckCol(col)
                If col < mData.Length Then Return mData(col)
                Return Nothing
            End Get
            Set(ByVal value As Object)
                mGrid.CheckCol(col)
                If col >= mData.Length Then ReDim Preserve mData(mGrid.Cols.Count - 1)
                mData(col) = value
                mGrid.GridChanged()
            End Set
        End Property

        ''' <summary>Empties every cell of the row.</summary>
        Public Sub Clear(ByVal flags As ClearFlags)
            mData = New Object() {}
            mGrid.GridChanged()
        End Sub

        Friend Sub Truncate(ByVal count As Integer)
            If mData.Length > count Then ReDim Preserve mData(count - 1)
        End Sub
    End Class

    ''' <summary>The grid's rows; the first Fixed rows are headers (row 0 holds the captions).</summary>
    Public Class RowCollection
        Private ReadOnly mGrid As C1FlexGrid
        Friend ReadOnly List As New List(Of Row)
        Private mFixed As Integer = 1
        Private mDefaultSize As Integer = 20

        Friend Sub New(ByVal grid As C1FlexGrid)
            mGrid = grid
            List.Add(New Row(grid))
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return List(index)
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                While List.Count < value
                    List.Add(New Row(mGrid))
                End While
                If List.Count > value Then List.RemoveRange(value, List.Count - value)
                mGrid.GridChanged()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return mFixed
            End Get
            Set(ByVal value As Integer)
                mFixed = value
                If Count < value Then Count = value
                mGrid.GridChanged()
            End Set
        End Property

        ''' <summary>Height in pixels of a row whose height was not fitted by AutoSizeRows.</summary>
        Public Property DefaultSize As Integer
            Get
                Return mDefaultSize
            End Get
            Set(ByVal value As Integer)
                mDefaultSize = value
                mGrid.GridChanged()
            End Set
        End Property

        ''' <summary>Appends an empty row and returns it.</summary>
        Public Function Add() As Row
            Return Insert(List.Count)
        End Function

        Public Function Insert(ByVal index As Integer) As Row
            Dim r As New Row(mGrid)
            List.Insert(index, r)
            mGrid.GridChanged()
            Return r
        End Function

        Public Sub Remove(ByVal index As Integer)
            List.RemoveAt(index)
            mGrid.GridChanged()
        End Sub
    End Class

    ''' <summary>One grid column. Its caption is the value of its cell in row 0.</summary>
    Public Class Column
        Private ReadOnly mGrid As C1FlexGrid
        Private mWidth As Integer = -1
        Private mVisible As Boolean = True
        Public Property Name As String
        Public Property AllowEditing As Boolean = True
        ''' <summary>The type typed text is converted to; Nothing keeps it as a String.</summary>
        Public Property DataType As Type
        ''' <summary>The format string of IFormattable values, e.g. "#,##0.00".</summary>
        Public Property Format As String
        ''' <summary>"..." shows a button in the current cell that raises CellButtonClick.</summary>
        Public Property ComboList As String

        Friend Sub New(ByVal grid As C1FlexGrid)
            mGrid = grid
        End Sub

        Public Property Caption As String
            Get
                If mGrid.Rows.Fixed = 0 Then Return ""
                Return CStr(mGrid(0, Index))
            End Get
            Set(ByVal value As String)
                If mGrid.Rows.Fixed > 0 Then mGrid(0, Index) = value
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return If(mWidth < 0, mGrid.Cols.DefaultSize, mWidth)
            End Get
            Set(ByVal value As Integer)
                mWidth = value
                mGrid.GridChanged()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                mGrid.GridChanged()
            End Set
        End Property

        ''' <summary>The column's index in the grid.</summary>
        Public ReadOnly Property SafeIndex As Integer
            Get
                Return Index
            End Get
        End Property

        Friend ReadOnly Property Index As Integer
            Get
                Return mGrid.Cols.List.IndexOf(Me)
            End Get
        End Property
    End Class

    ''' <summary>The grid's columns; the first Fixed columns are row headers and do not scroll.</summary>
    Public Class ColumnCollection
        Private ReadOnly mGrid As C1FlexGrid
        Friend ReadOnly List As New List(Of Column)
        Private mFixed As Integer
        Friend DefaultSize As Integer = 70

        Friend Sub New(ByVal grid As C1FlexGrid)
            mGrid = grid
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return List(index)
            End Get
        End Property

        Public Property Count As Integer
            Get
                Return List.Count
            End Get
            Set(ByVal value As Integer)
                While List.Count < value
                    List.Add(New Column(mGrid))
                End While
                If List.Count > value Then
                    List.RemoveRange(value, List.Count - value)
                    For Each r As Row In mGrid.Rows.List
                        r.Truncate(value)
                    Next
                End If
                mGrid.GridChanged()
            End Set
        End Property

        Public Property Fixed As Integer
            Get
                Return mFixed
            End Get
            Set(ByVal value As Integer)
                mFixed = value
                mGrid.GridChanged()
            End Set
        End Property
    End Class

    ''' <summary>A block of cells from row r1, column c1 to row r2, column c2.</summary>
    Public Structure CellRange
        Public r1 As Integer
        Public c1 As Integer
        Public r2 As Integer
        Public c2 As Integer

        Friend Sub New(ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
            r1 = row1 : c1 = col1 : r2 = row2 : c2 = col2
        End Sub

        Public Function ContainsRow(ByVal row As Integer) As Boolean
            Return row >= r1 AndAlso row <= r2
        End Function
    End Structure

    ''' <summary>How a kind of cell is drawn; Nothing keeps the grid's own colour or font.</summary>
    Public Class CellStyle
        Public Property BackColor As Color = SystemColors.Info
        Public Property ForeColor As Color = SystemColors.InfoText
        Public Property Font As Font
    End Class

    ''' <summary>The outline formed by the subtotal rows: each total row is a node over the rows below it.</summary>
    Public Class GridTree
        Private ReadOnly mGrid As C1FlexGrid
        ''' <summary>The column that shows the nodes' +/- glyphs; clicking it opens or closes a node.</summary>
        Public Property Column As Integer = -1
        Public Property Style As TreeStyleFlags

        Friend Sub New(ByVal grid As C1FlexGrid)
            mGrid = grid
        End Sub

        ''' <summary>Opens the nodes above the level given and closes the others.</summary>
        Public Sub Show(ByVal level As Integer)
            For Each r As Row In mGrid.Rows.List
                If r.IsNode Then r.Collapsed = r.Level >= level
            Next
            Apply()
        End Sub

        ''' <summary>Hides the rows under a closed node.</summary>
        Friend Sub Apply()
            Dim intClosedLevel As Integer = Integer.MaxValue
            For i As Integer = mGrid.Rows.Fixed To mGrid.Rows.Count - 1
                Dim r As Row = mGrid.Rows(i)
                If r.IsNode AndAlso r.Level <= intClosedLevel Then intClosedLevel = Integer.MaxValue
                r.Visible = intClosedLevel = Integer.MaxValue
                If r.IsNode AndAlso r.Visible AndAlso r.Collapsed Then intClosedLevel = r.Level
            Next
            mGrid.GridChanged()
        End Sub
    End Class

    Public Class RowColEventArgs
        Inherits EventArgs
        Private ReadOnly mRow As Integer
        Private ReadOnly mCol As Integer
        Public Property Cancel As Boolean

        Public Sub New(ByVal row As Integer, ByVal col As Integer)
            mRow = row
            mCol = col
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property Col As Integer
            Get
                Return mCol
            End Get
        End Property
    End Class

    ''' <summary>A key pressed in the cell editor; Handled keeps the editor from acting on it.</summary>
    Public Class KeyEditEventArgs
        Inherits KeyEventArgs
        Private ReadOnly mRow As Integer
        Private ReadOnly mCol As Integer

        Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal keyData As Keys)
            MyBase.New(keyData)
            mRow = row
            mCol = col
        End Sub

        Public ReadOnly Property Row As Integer
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property Col As Integer
            Get
                Return mCol
            End Get
        End Property
    End Class

End Namespace

Namespace C1.Win.C1FlexGrid.Util.BaseControls

    Public Enum BorderStyleEnum
        XpThemes
        [Single]
    End Enum

End Namespace
