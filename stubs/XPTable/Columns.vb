' Replaces the XPTable grid library for this program (README): the columns of a table and how
' each kind of column draws its cells.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace XPTable.Models

    ''' <summary>A column of a table; its kind draws the cells below it.</summary>
    Public MustInherit Class Column
        Private mText As String
        Private mWidth As Integer = 75
        Private mVisible As Boolean = True
        Friend mModel As ColumnModel

        Public Property Editable As Boolean = True
        Public Property Format As String = ""
        Public Property ToolTipText As String

        Protected Sub New()
        End Sub

        Protected Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            mText = text
            mWidth = width
            mVisible = visible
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

        Public Property Width() As Integer
            Get
                Return mWidth
            End Get
            Set(ByVal value As Integer)
                mWidth = Math.Max(0, value)
                Changed()
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisible
            End Get
            Set(ByVal value As Boolean)
                mVisible = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If mModel IsNot Nothing Then mModel.ColumnsChanged()
        End Sub

        ''' <summary>Draws a cell of this column in the given bounds.</summary>
        Friend Overridable Sub PaintCell(ByVal g As Graphics, ByVal c As Cell, ByVal bounds As Rectangle, ByVal foreColor As Color)
            DrawText(g, c, c.Text, bounds, foreColor)
        End Sub

        ''' <summary>The value a sort compares for a cell of this column.</summary>
        Friend Overridable Function SortKey(ByVal c As Cell) As Object
            Return c.Text
        End Function

        Friend Shared Sub DrawText(ByVal g As Graphics, ByVal c As Cell, ByVal s As String, ByVal bounds As Rectangle, ByVal foreColor As Color)
            If String.IsNullOrEmpty(s) OrElse bounds.Width <= 0 Then Return
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            If c.WordWrap Then flags = flags Or TextFormatFlags.WordBreak
            If Not c.ForeColor.IsEmpty Then foreColor = c.ForeColor
            If Not c.Enabled Then foreColor = SystemColors.GrayText
            TextRenderer.DrawText(g, s, c.Font, bounds, foreColor, flags)
        End Sub
    End Class

    Public Class TextColumn
        Inherits Column
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub
    End Class

    ''' <summary>Shown only by name in the program (cXPTableUtils); numbers sort by value.</summary>
    Public Class NumberColumn
        Inherits Column
        ''' <summary>
        ''' In this stub a NumberColumn overrides nothing, so its cells draw and sort as their text,
        ''' as in a TextColumn; XPTable's NumberColumn compares the numeric values when it sorts.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub
    End Class

    Public Class ComboBoxColumn
        Inherits Column
        ''' <summary>
        ''' In this stub a ComboBoxColumn only draws the cell's text, with no drop-down button and
        ''' no list to pick from, unlike XPTable's ComboBoxColumn.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub
    End Class

    ''' <summary>A tick box, then the cell's text; a click on the cell toggles it.</summary>
    Public Class CheckBoxColumn
        Inherits Column
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub

        Friend Overrides Sub PaintCell(ByVal g As Graphics, ByVal c As Cell, ByVal bounds As Rectangle, ByVal foreColor As Color)
            Dim box As New Rectangle(bounds.X + 2, bounds.Y + (bounds.Height - 13) \ 2, 13, 13)
            Dim state As ButtonState = If(c.Checked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat
            If Not c.Enabled Then state = state Or ButtonState.Inactive
            ControlPaint.DrawCheckBox(g, box, state)
            DrawText(g, c, c.Text, Rectangle.FromLTRB(box.Right + 2, bounds.Top, bounds.Right, bounds.Bottom), foreColor)
        End Sub

        Friend Overrides Function SortKey(ByVal c As Cell) As Object
            Return c.Checked
        End Function
    End Class

    ''' <summary>The cell's image, fitted to the row height, then its text.</summary>
    Public Class ImageColumn
        Inherits Column
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub

        Friend Overrides Sub PaintCell(ByVal g As Graphics, ByVal c As Cell, ByVal bounds As Rectangle, ByVal foreColor As Color)
            Dim x As Integer = bounds.X
            If c.Image IsNot Nothing AndAlso c.Image.Height > 0 Then
                Dim h As Integer = Math.Min(bounds.Height - 2, c.Image.Height)
                Dim w As Integer = Math.Min(bounds.Width - 2, CInt(c.Image.Width * h / c.Image.Height))
                If h > 0 AndAlso w > 0 Then g.DrawImage(c.Image, bounds.X + 1, bounds.Y + (bounds.Height - h) \ 2, w, h)
                x += w + 2
            End If
            DrawText(g, c, c.Text, Rectangle.FromLTRB(x, bounds.Top, bounds.Right, bounds.Bottom), foreColor)
        End Sub
    End Class

    ''' <summary>A bar filled to the cell's Data percentage, with the percentage written on it.</summary>
    Public Class ProgressBarColumn
        Inherits Column
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub

        Friend Overrides Sub PaintCell(ByVal g As Graphics, ByVal c As Cell, ByVal bounds As Rectangle, ByVal foreColor As Color)
            Dim r As Rectangle = Rectangle.Inflate(bounds, -2, -2)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim pct As Integer = Math.Max(0, Math.Min(100, CInt(Val(c.Data))))
            g.FillRectangle(Brushes.White, r)
            g.FillRectangle(Brushes.LimeGreen, New Rectangle(r.X, r.Y, r.Width * pct \ 100, r.Height))
            g.DrawRectangle(Pens.Gray, r)
            TextRenderer.DrawText(g, pct & "%", c.Font, r, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Friend Overrides Function SortKey(ByVal c As Cell) As Object
            Return Val(c.Data)
        End Function
    End Class

    ''' <summary>A push button showing the cell's text (the program's Delete columns).</summary>
    Public Class ButtonColumn
        Inherits Column
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub

        Friend Overrides Sub PaintCell(ByVal g As Graphics, ByVal c As Cell, ByVal bounds As Rectangle, ByVal foreColor As Color)
            Dim r As Rectangle = Rectangle.Inflate(bounds, -1, -1)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            ControlPaint.DrawButton(g, r, If(c.Enabled, ButtonState.Normal, ButtonState.Inactive))
            TextRenderer.DrawText(g, c.Text, c.Font, r, If(c.Enabled, SystemColors.ControlText, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
        End Sub
    End Class

    ''' <summary>The cell's Date (Data) in the column's Format, else its text.</summary>
    Public Class DateTimeColumn
        Inherits Column
        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal width As Integer, ByVal visible As Boolean)
            MyBase.New(text, width, visible)
        End Sub

        Friend Overrides Sub PaintCell(ByVal g As Graphics, ByVal c As Cell, ByVal bounds As Rectangle, ByVal foreColor As Color)
            If TypeOf c.Data Is Date Then
                DrawText(g, c, CDate(c.Data).ToString(Format), bounds, foreColor)
            Else
                MyBase.PaintCell(g, c, bounds, foreColor)
            End If
        End Sub

        Friend Overrides Function SortKey(ByVal c As Cell) As Object
            If TypeOf c.Data Is Date Then Return c.Data
            Return c.Text
        End Function
    End Class

    Public Class ColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of Column)

        Private ReadOnly mModel As ColumnModel

        Friend Sub New(ByVal model As ColumnModel)
            mModel = model
        End Sub

        Public Sub AddRange(ByVal columns As Column())
            For Each c As Column In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Column)
            item.mModel = mModel
            MyBase.InsertItem(index, item)
            mModel.ColumnsChanged()
        End Sub

        Protected Overrides Sub SetItem(ByVal index As Integer, ByVal item As Column)
            item.mModel = mModel
            MyBase.SetItem(index, item)
            mModel.ColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Me(index).mModel = Nothing
            MyBase.RemoveItem(index)
            mModel.ColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As Column In Me
                c.mModel = Nothing
            Next
            MyBase.ClearItems()
            mModel.ColumnsChanged()
        End Sub
    End Class

    ''' <summary>The columns shown by a table.</summary>
    Public Class ColumnModel
        Inherits Component

        Private ReadOnly mColumns As ColumnCollection
        Friend mTable As Table

        Public Sub New()
            mColumns = New ColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns() As ColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        Friend Sub ColumnsChanged()
            If mTable IsNot Nothing Then mTable.ModelChanged()
        End Sub
    End Class

End Namespace
