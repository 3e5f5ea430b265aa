' Replaces the XPTable grid library for this program (README): the data model of a table,
' with only the members that the program's screens use.
Imports System.ComponentModel
Imports System.Drawing

Namespace XPTable.Models

    ''' <summary>A cell's place in a table: row and column index, -1 where there is none.</summary>
    Public Structure CellPos
        Private ReadOnly mRow As Integer
        Private ReadOnly mColumn As Integer

        Public Shared ReadOnly Empty As New CellPos(-1, -1)

        Public Sub New(ByVal row As Integer, ByVal column As Integer)
            mRow = row
            mColumn = column
        End Sub

        Public ReadOnly Property Row() As Integer
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property Column() As Integer
            Get
                Return mColumn
            End Get
        End Property
    End Structure

    ''' <summary>One value of a row: its text and, by column kind, a tick, an image or data.</summary>
    Public Class Cell
        Private mText As String
        Private mChecked As Boolean
        Private mImage As Image
        Private mData As Object
        Private mFont As Font
        Friend mRow As Row

        Public Property Tag As Object
        Public Property Enabled As Boolean = True
        Public Property ForeColor As Color = Color.Empty
        Public Property WordWrap As Boolean

        Public Sub New(ByVal text As String)
            mText = text
        End Sub

        Public Property Text() As String
            Get
                Return mText
            End Get
            Set(ByVal value As String)
                mText = value
                Changed()
            End Set
        End Property

        Public Property Checked() As Boolean
            Get
                Return mChecked
            End Get
            Set(ByVal value As Boolean)
                mChecked = value
                Changed()
            End Set
        End Property

        Public Property Image() As Image
            Get
                Return mImage
            End Get
            Set(ByVal value As Image)
                mImage = value
                Changed()
            End Set
        End Property

        ''' <summary>A progress bar's percentage, or a date-time column's Date.</summary>
        Public Property Data() As Object
            Get
                Return mData
            End Get
            Set(ByVal value As Object)
                mData = value
                Changed()
            End Set
        End Property

        ''' <summary>The cell's own font, else its table's, so it is never Nothing.</summary>
        Public Property Font() As Font
            Get
                If mFont IsNot Nothing Then Return mFont
                Dim t As Table = OwnerTable()
                If t IsNot Nothing Then Return t.Font
                Return System.Windows.Forms.Control.DefaultFont
            End Get
            Set(ByVal value As Font)
                mFont = value
                Changed()
            End Set
        End Property

        Private Function OwnerTable() As Table
            If mRow Is Nothing OrElse mRow.mModel Is Nothing Then Return Nothing
            Return mRow.mModel.Table
        End Function

        Private Sub Changed()
            Dim t As Table = OwnerTable()
            If t IsNot Nothing Then t.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Cells added through this plain list after the Row is built never get their owning row set,
    ''' unlike XPTable's cell collection, which links each added cell to its row. Such a cell does
    ''' not repaint the table when it changes, and its Font falls back to the control default rather
    ''' than the table's font.
    ''' </summary>
    Public Class CellCollection
        Inherits List(Of Cell)
    End Class

    ''' <summary>A row of a table, built from one string per column.</summary>
    Public Class Row
        Private ReadOnly mCells As New CellCollection
        Private mBackColor As Color = Color.Empty
        Friend mModel As TableModel
        Friend mSelectedCells As Integer

        Public Sub New(ByVal items As String())
            If items Is Nothing Then Return
            For Each s As String In items
                Dim c As New Cell(s)
                c.mRow = Me
                mCells.Add(c)
            Next
        End Sub

        Public ReadOnly Property Cells() As CellCollection
            Get
                Return mCells
            End Get
        End Property

        ''' <summary>The row's place in its table model, -1 when it is in none.</summary>
        Public ReadOnly Property Index() As Integer
            Get
                If mModel Is Nothing Then Return -1
                Return mModel.Rows.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property SelectedCellCount() As Integer
            Get
                Return mSelectedCells
            End Get
        End Property

        Public Property BackColor() As Color
            Get
                Return mBackColor
            End Get
            Set(ByVal value As Color)
                mBackColor = value
                If mModel IsNot Nothing AndAlso mModel.Table IsNot Nothing Then mModel.Table.Invalidate()
            End Set
        End Property
    End Class

    ''' <summary>The rows of a table model; adding or removing a row repaints the table.</summary>
    Public Class RowCollection
        Inherits System.Collections.ObjectModel.Collection(Of Row)

        Private ReadOnly mModel As TableModel

        Friend Sub New(ByVal model As TableModel)
            mModel = model
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Row)
            item.mModel = mModel
            MyBase.InsertItem(index, item)
            mModel.RowsChanged()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As Row)
            Me(index).mModel = Nothing
            item.mModel = mModel
            MyBase.SetItem(index, item)
            mModel.RowsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).mModel = Nothing
            Me(index).mSelectedCells = 0
            MyBase.RemoveItem(index)
            mModel.RowsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each r As Row In Me
                r.mModel = Nothing
                r.mSelectedCells = 0
            Next
            MyBase.ClearItems()
            mModel.RowsChanged()
        End Sub

        ''' <summary>Puts the rows in a new order (used by sorting).</summary>
        Friend Sub Reorder(ByVal ordered As List(Of Row))
            Items.Clear()
            For Each r As Row In ordered
                Items.Add(r)
            Next
            mModel.RowsChanged()
        End Sub
    End Class

    ''' <summary>The rows shown by a table.</summary>
    Public Class TableModel
        Inherits Component

        Private ReadOnly mRows As RowCollection
        Private mRowHeight As Integer = 15
        Friend mTable As Table

        Public Sub New()
            mRows = New RowCollection(Me)
        End Sub

        Public ReadOnly Property Rows() As RowCollection
            Get
                Return mRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Cell
            Get
                Return mRows(row).Cells(column)
            End Get
        End Property

        Public Property RowHeight() As Integer
            Get
                Return mRowHeight
            End Get
            Set(ByVal value As Integer)
                mRowHeight = Math.Max(1, value)
                RowsChanged()
            End Set
        End Property

        ''' <summary>The table that shows this model.</summary>
        Public ReadOnly Property Table() As Table
            Get
                Return mTable
            End Get
        End Property

        Friend Sub RowsChanged()
            If mTable IsNot Nothing Then mTable.ModelChanged()
        End Sub
    End Class

    ''' <summary>Kept for the designer's settings; the program binds no data source.</summary>
    Public Class DataSourceColumnBinder
    End Class

    Public Enum GridLines
        None = 0
        Columns = 1
        Rows = 2
        Both = 3
    End Enum

    Public Enum GridLineStyle
        Solid = 0
        Dash = 1
        Dot = 2
    End Enum

End Namespace
