' Replaces the XPTable grid library for this program (README): the grid control. It draws its
' columns and rows plainly (header, grid lines, text, check boxes, images, progress bars,
' buttons), follows clicks with FocusedCell and the selection, ticks check boxes, sorts, scrolls
' and edits text cells in a text box.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Windows.Forms
Imports XPTable.Editors
Imports XPTable.Events
Imports XPTable.Renderers

Namespace XPTable.Models

    Public Class Table
        Inherits Control
        Implements ISupportInitialize

        Private mTableModel As TableModel
        Private mColumnModel As ColumnModel
        Private mFocused As CellPos = CellPos.Empty
        Private mHeaderRenderer As HeaderRenderer = New GradientHeaderRenderer
        Private mHeaderFont As Font
        Private mBorderStyle As BorderStyle = BorderStyle.None
        Private mAlternatingRowColor As Color = Color.Empty
        Private mGridLines As GridLines = GridLines.None
        Private mGridLineStyle As GridLineStyle = GridLineStyle.Solid
        Private mNoItemsText As String = ""
        Private mHold As Integer
        Private mSortColumn As Integer = -1
        Private mSortOrder As SortOrder = SortOrder.None
        Private ReadOnly mVScroll As New VScrollBar
        Private ReadOnly mHScroll As New HScrollBar
        Private ReadOnly mEditor As New TextBox
        Private mEditCell As Cell

        Public Property EditStartAction As EditStartAction = EditStartAction.DoubleClick
        Public Property CustomEditKey As Keys = Keys.F5
        Public Property FullRowSelect As Boolean
        Public Property MultiSelect As Boolean
        Public Property DataMember As String
        Public Property DataSourceColumnBinder As DataSourceColumnBinder

        Public Event EndSort As ColumnEventHandler
        Public Event BeginEditing As CellEditEventHandler

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = Color.White
            mVScroll.Visible = False
            mHScroll.Visible = False
            mEditor.Visible = False
            mEditor.BorderStyle = BorderStyle.FixedSingle
            AddHandler mVScroll.ValueChanged, Sub() ScrollMoved()
            AddHandler mHScroll.ValueChanged, Sub() ScrollMoved()
            AddHandler mEditor.KeyDown, AddressOf EditorKeyDown
            AddHandler mEditor.Leave, Sub() StopEditing(True)
            Controls.Add(mVScroll)
            Controls.Add(mHScroll)
            Controls.Add(mEditor)
        End Sub

#Region "Models and settings"

        Public Property TableModel() As TableModel
            Get
                Return mTableModel
            End Get
            Set(ByVal value As TableModel)
                If mTableModel IsNot Nothing AndAlso mTableModel.mTable Is Me Then mTableModel.mTable = Nothing
                mTableModel = value
                If value IsNot Nothing Then value.mTable = Me
                ModelChanged()
            End Set
        End Property

        Public Property ColumnModel() As ColumnModel
            Get
                Return mColumnModel
            End Get
            Set(ByVal value As ColumnModel)
                If mColumnModel IsNot Nothing AndAlso mColumnModel.mTable Is Me Then mColumnModel.mTable = Nothing
                mColumnModel = value
                If value IsNot Nothing Then value.mTable = Me
                ModelChanged()
            End Set
        End Property

        Public Property HeaderRenderer() As HeaderRenderer
            Get
                Return mHeaderRenderer
            End Get
            Set(ByVal value As HeaderRenderer)
                mHeaderRenderer = If(value, New GradientHeaderRenderer)
                Invalidate()
            End Set
        End Property

        Public Property HeaderFont() As Font
            Get
                Return If(mHeaderFont, Font)
            End Get
            Set(ByVal value As Font)
                mHeaderFont = value
                ModelChanged()
            End Set
        End Property

        Public Property BorderStyle() As BorderStyle
            Get
                Return mBorderStyle
            End Get
            Set(ByVal value As BorderStyle)
                mBorderStyle = value
                ModelChanged()
            End Set
        End Property

        Public Property AlternatingRowColor() As Color
            Get
                Return mAlternatingRowColor
            End Get
            Set(ByVal value As Color)
                mAlternatingRowColor = value
                Invalidate()
            End Set
        End Property

        Public Property GridLines() As GridLines
            Get
                Return mGridLines
            End Get
            Set(ByVal value As GridLines)
                mGridLines = value
                Invalidate()
            End Set
        End Property

        Public Property GridLineStyle() As GridLineStyle
            Get
                Return mGridLineStyle
            End Get
            Set(ByVal value As GridLineStyle)
                mGridLineStyle = value
                Invalidate()
            End Set
        End Property

        Public Property NoItemsText() As String
            Get
                Return mNoItemsText
            End Get
            Set(ByVal value As String)
                mNoItemsText = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The cell that was last clicked (or set); Row and Column are -1 before any.</summary>
        Public Property FocusedCell() As CellPos
            Get
                Return mFocused
            End Get
            Set(ByVal value As CellPos)
                mFocused = value
                EnsureVisible(value.Row)
                Invalidate()
            End Set
        End Property

        Public ReadOnly Property RowCount() As Integer
            Get
                If mTableModel Is Nothing Then Return 0
                Return mTableModel.Rows.Count
            End Get
        End Property

        Public ReadOnly Property ColumnCount() As Integer
            Get
                If mColumnModel Is Nothing Then Return 0
                Return mColumnModel.Columns.Count
            End Get
        End Property

        ''' <summary>The selected rows, in table order; empty when none is selected.</summary>
        Public ReadOnly Property SelectedItems() As Row()
            Get
                Dim sel As New List(Of Row)
                If mTableModel IsNot Nothing Then
                    For Each r As Row In mTableModel.Rows
                        If r.mSelectedCells > 0 Then sel.Add(r)
                    Next
                End If
                Return sel.ToArray()
            End Get
        End Property

#End Region

#Region "Updating"

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mHold += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub

        Public Sub BeginUpdate()
            mHold += 1
        End Sub

        Public Sub EndUpdate()
            If mHold > 0 Then mHold -= 1
            ModelChanged()
        End Sub

        ''' <summary>Lays the scroll bars out again and repaints, unless updates are held.</summary>
        Friend Sub ModelChanged()
            If mHold > 0 Then Return
            If IsHandleCreated AndAlso InvokeRequired Then
                BeginInvoke(New MethodInvoker(AddressOf ModelChanged))
                Return
            End If
            LayoutScrollBars()
            Invalidate()
        End Sub

#End Region

#Region "Sorting"

        ''' <summary>Orders the rows by the values of one column, then raises EndSort.</summary>
        Public Sub Sort(ByVal column As Integer, ByVal sortOrder As SortOrder)
            If mTableModel Is Nothing OrElse mColumnModel Is Nothing Then Return
            If column < 0 OrElse column >= mColumnModel.Columns.Count OrElse sortOrder = SortOrder.None Then Return
            StopEditing(True)
            Dim col As Column = mColumnModel.Columns(column)
            Dim focusedRow As Row = Nothing
            If mFocused.Row >= 0 AndAlso mFocused.Row < RowCount Then focusedRow = mTableModel.Rows(mFocused.Row)
            Dim keyed As New List(Of KeyValuePair(Of Object, Row))
            For Each r As Row In mTableModel.Rows
                keyed.Add(New KeyValuePair(Of Object, Row)(If(column < r.Cells.Count, col.SortKey(r.Cells(column)), Nothing), r))
            Next
            Dim sign As Integer = If(sortOrder = SortOrder.Descending, -1, 1)
            Dim ordered As List(Of Row) = keyed.Select(Function(k, i) New With {k.Key, k.Value, i}) _
                .OrderBy(Function(a) a, Comparer(Of Object).Create(Function(a, b)
                                                                         Dim c As Integer = sign * CompareKeys(a.Key, b.Key)
                                                                         Return If(c <> 0, c, a.i.CompareTo(b.i))
                                                                     End Function)) _
                .Select(Function(a) a.Value).ToList()
            mTableModel.Rows.Reorder(ordered)
            If focusedRow IsNot Nothing Then mFocused = New CellPos(focusedRow.Index, mFocused.Column)
            mSortColumn = column
            mSortOrder = sortOrder
            Invalidate()
            RaiseEvent EndSort(Me, New ColumnEventArgs(col))
        End Sub

        ''' <summary>Numbers (money included) compare by value, dates by date, other text without case.</summary>
        Private Shared Function CompareKeys(ByVal a As Object, ByVal b As Object) As Integer
            If a Is Nothing OrElse b Is Nothing Then Return If(a Is Nothing, If(b Is Nothing, 0, -1), 1)
            If TypeOf a Is String AndAlso TypeOf b Is String Then
                Dim da, db As Double
                If ToNumber(CStr(a), da) AndAlso ToNumber(CStr(b), db) Then Return da.CompareTo(db)
                Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            End If
            If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
            Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
        End Function

        ''' <summary>Reads a number, a money sum with a leading symbol or code ("$12.50", "GBP 3") included.</summary>
        Private Shared Function ToNumber(ByVal s As String, ByRef d As Double) As Boolean
            Dim t As String = s.Trim()
            Dim i As Integer = 0
            While i < t.Length AndAlso (Char.IsSymbol(t(i)) OrElse Char.IsWhiteSpace(t(i)) OrElse Char.IsUpper(t(i)))
                i += 1
            End While
            t = t.Substring(i)
            Return Double.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) OrElse
                   Double.TryParse(t, NumberStyles.Any, CultureInfo.InvariantCulture, d)
        End Function

#End Region

#Region "Layout"

        Private ReadOnly Property BorderWidth() As Integer
            Get
                Select Case mBorderStyle
                    Case BorderStyle.FixedSingle : Return 1
                    Case BorderStyle.Fixed3D : Return 2
                    Case Else : Return 0
                End Select
            End Get
        End Property

        Private ReadOnly Property HeaderHeight() As Integer
            Get
                Return HeaderFont.Height + 6
            End Get
        End Property

        Private ReadOnly Property RowHeight() As Integer
            Get
                Return If(mTableModel Is Nothing, 15, mTableModel.RowHeight)
            End Get
        End Property

        Private Function TotalWidth() As Integer
            Dim w As Integer = 0
            If mColumnModel IsNot Nothing Then
                For Each c As Column In mColumnModel.Columns
                    If c.Visible Then w += c.Width
                Next
            End If
            Return w
        End Function

        ''' <summary>The area inside the border, less the scroll bars that are showing.</summary>
        Private Function ViewArea() As Rectangle
            Dim r As Rectangle = Rectangle.Inflate(ClientRectangle, -BorderWidth, -BorderWidth)
            If mVScroll.Visible Then r.Width -= mVScroll.Width
            If mHScroll.Visible Then r.Height -= mHScroll.Height
            Return r
        End Function

        Private Sub LayoutScrollBars()
            Dim inner As Rectangle = Rectangle.Inflate(ClientRectangle, -BorderWidth, -BorderWidth)
            Dim contentH As Integer = HeaderHeight + RowCount * RowHeight
            Dim contentW As Integer = TotalWidth()
            Dim needV As Boolean = contentH > inner.Height
            Dim needH As Boolean = contentW > inner.Width - If(needV, mVScroll.Width, 0)
            If needH AndAlso Not needV Then needV = contentH > inner.Height - mHScroll.Height
            Dim viewW As Integer = inner.Width - If(needV, mVScroll.Width, 0)
            Dim viewH As Integer = inner.Height - If(needH, mHScroll.Height, 0)
            SetBar(mVScroll, needV, contentH - HeaderHeight, viewH - HeaderHeight, RowHeight,
                   New Rectangle(inner.Right - mVScroll.Width, inner.Top, mVScroll.Width, viewH))
            SetBar(mHScroll, needH, contentW, viewW, 20,
                   New Rectangle(inner.Left, inner.Bottom - mHScroll.Height, viewW, mHScroll.Height))
        End Sub

        Private Shared Sub SetBar(ByVal bar As ScrollBar, ByVal show As Boolean, ByVal content As Integer, ByVal view As Integer, ByVal small As Integer, ByVal bounds As Rectangle)
            bar.Visible = show
            If Not show Then
                bar.Value = 0
                Return
            End If
            bar.Bounds = bounds
            bar.Minimum = 0
            bar.Maximum = Math.Max(0, content - 1)
            bar.LargeChange = Math.Max(1, view)
            bar.SmallChange = small
            bar.Value = Math.Max(0, Math.Min(bar.Value, content - bar.LargeChange))
        End Sub

        Private Function MaxScroll(ByVal bar As ScrollBar) As Integer
            Return Math.Max(0, bar.Maximum - bar.LargeChange + 1)
        End Function

        Private Sub ScrollMoved()
            StopEditing(True)
            Invalidate()
        End Sub

        Private Sub EnsureVisible(ByVal row As Integer)
            If Not mVScroll.Visible OrElse row < 0 OrElse row >= RowCount Then Return
            Dim top As Integer = row * RowHeight
            Dim viewH As Integer = ViewArea().Height - HeaderHeight
            If top < mVScroll.Value Then
                mVScroll.Value = top
            ElseIf top + RowHeight > mVScroll.Value + viewH Then
                mVScroll.Value = Math.Min(MaxScroll(mVScroll), top + RowHeight - viewH)
            End If
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            If mHold = 0 Then LayoutScrollBars()
        End Sub

        Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
            MyBase.OnFontChanged(e)
            ModelChanged()
        End Sub

        ''' <summary>The screen bounds of a column, counting hidden columns as zero width.</summary>
        Private Function ColumnBounds(ByVal column As Integer) As Rectangle
            Dim view As Rectangle = ViewArea()
            Dim x As Integer = view.X - mHScroll.Value
            For i As Integer = 0 To column - 1
                If mColumnModel.Columns(i).Visible Then x += mColumnModel.Columns(i).Width
            Next
            Dim w As Integer = If(mColumnModel.Columns(column).Visible, mColumnModel.Columns(column).Width, 0)
            Return New Rectangle(x, view.Y, w, HeaderHeight)
        End Function

        Private Function CellBounds(ByVal row As Integer, ByVal column As Integer) As Rectangle
            Dim c As Rectangle = ColumnBounds(column)
            Return New Rectangle(c.X, ViewArea().Y + HeaderHeight + row * RowHeight - mVScroll.Value, c.Width, RowHeight)
        End Function

        ''' <summary>The column under an x position, or -1.</summary>
        Private Function ColumnAt(ByVal x As Integer) As Integer
            If mColumnModel Is Nothing Then Return -1
            For i As Integer = 0 To mColumnModel.Columns.Count - 1
                Dim b As Rectangle = ColumnBounds(i)
                If b.Width > 0 AndAlso x >= b.Left AndAlso x < b.Right Then Return i
            Next
            Return -1
        End Function

        ''' <summary>The row under a y position below the header, or -1.</summary>
        Private Function RowAt(ByVal y As Integer) As Integer
            Dim top As Integer = ViewArea().Y + HeaderHeight
            If y < top Then Return -1
            Dim r As Integer = (y - top + mVScroll.Value) \ RowHeight
            Return If(r < RowCount, r, -1)
        End Function

#End Region

#Region "Painting"

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim view As Rectangle = ViewArea()
            If mColumnModel IsNot Nothing Then
                g.SetClip(Rectangle.Intersect(view, e.ClipRectangle))
                PaintRows(g, view)
                PaintHeader(g, view)
                g.ResetClip()
            End If
            If RowCount = 0 AndAlso Not String.IsNullOrEmpty(mNoItemsText) Then
                Dim body As Rectangle = Rectangle.FromLTRB(view.Left, view.Top + HeaderHeight, view.Right, view.Bottom)
                TextRenderer.DrawText(g, mNoItemsText, Font, body, SystemColors.GrayText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.Top Or TextFormatFlags.WordBreak)
            End If
            If mVScroll.Visible AndAlso mHScroll.Visible Then
                g.FillRectangle(SystemBrushes.Control, view.Right, view.Bottom, mVScroll.Width, mHScroll.Height)
            End If
            Select Case mBorderStyle
                Case BorderStyle.FixedSingle
                    ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
                Case BorderStyle.Fixed3D
                    ControlPaint.DrawBorder3D(g, ClientRectangle, Border3DStyle.Sunken)
            End Select
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintHeader(ByVal g As Graphics, ByVal view As Rectangle)
            Dim strip As New Rectangle(view.X, view.Y, view.Width, HeaderHeight)
            g.FillRectangle(SystemBrushes.Control, strip)
            For i As Integer = 0 To mColumnModel.Columns.Count - 1
                Dim col As Column = mColumnModel.Columns(i)
                Dim b As Rectangle = ColumnBounds(i)
                If b.Width = 0 OrElse b.Right < view.Left OrElse b.Left > view.Right Then Continue For
                mHeaderRenderer.PaintBackground(g, b)
                Dim textArea As Rectangle = Rectangle.Inflate(b, -3, 0)
                If i = mSortColumn Then
                    ' A small triangle shows the sorted column and its direction.
                    Dim cx As Integer = b.Right - 9, cy As Integer = b.Y + b.Height \ 2
                    Dim tri As Point() = If(mSortOrder = SortOrder.Ascending,
                        {New Point(cx - 4, cy + 2), New Point(cx + 4, cy + 2), New Point(cx, cy - 2)},
                        {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
                    g.FillPolygon(SystemBrushes.ControlDarkDark, tri)
                    textArea.Width -= 12
                End If
                TextRenderer.DrawText(g, col.Text, HeaderFont, textArea, SystemColors.ControlText,
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            Next
        End Sub

        Private Sub PaintRows(ByVal g As Graphics, ByVal view As Rectangle)
            If mTableModel Is Nothing Then Return
            Dim rh As Integer = RowHeight
            Dim first As Integer = mVScroll.Value \ rh
            Dim right As Integer = Math.Min(view.Right, view.X - mHScroll.Value + TotalWidth())
            Using gridPen As New Pen(SystemColors.ControlDark)
                gridPen.DashStyle = If(mGridLineStyle = GridLineStyle.Dot, DashStyle.Dot, If(mGridLineStyle = GridLineStyle.Dash, DashStyle.Dash, DashStyle.Solid))
                For r As Integer = first To RowCount - 1
                    Dim row As Row = mTableModel.Rows(r)
                    Dim y As Integer = view.Y + HeaderHeight + r * rh - mVScroll.Value
                    If y > view.Bottom Then Exit For
                    Dim rowBounds As Rectangle = Rectangle.FromLTRB(view.X, y, right, y + rh)
                    Dim back As Color = If(Not row.BackColor.IsEmpty, row.BackColor,
                                           If(r Mod 2 = 1 AndAlso Not mAlternatingRowColor.IsEmpty, mAlternatingRowColor, BackColor))
                    Using b As New SolidBrush(back)
                        g.FillRectangle(b, rowBounds)
                    End Using
                    Dim selected As Boolean = row.mSelectedCells > 0
                    For c As Integer = 0 To Math.Min(row.Cells.Count, mColumnModel.Columns.Count) - 1
                        Dim cb As Rectangle = CellBounds(r, c)
                        If cb.Width = 0 OrElse cb.Right < view.Left OrElse cb.Left > view.Right Then Continue For
                        Dim fore As Color = ForeColor
                        If selected AndAlso (FullRowSelect OrElse c = mFocused.Column) Then
                            g.FillRectangle(SystemBrushes.Highlight, cb)
                            fore = SystemColors.HighlightText
                        End If
                        mColumnModel.Columns(c).PaintCell(g, row.Cells(c), Rectangle.Inflate(cb, -2, 0), fore)
                    Next
                    If r = mFocused.Row AndAlso Focused Then
                        ControlPaint.DrawFocusRectangle(g, If(FullRowSelect OrElse mFocused.Column < 0 OrElse mFocused.Column >= ColumnCount, rowBounds, CellBounds(r, mFocused.Column)))
                    End If
                    If mGridLines = GridLines.Rows OrElse mGridLines = GridLines.Both Then
                        g.DrawLine(gridPen, view.X, y + rh - 1, right - 1, y + rh - 1)
                    End If
                Next
                If mGridLines = GridLines.Columns OrElse mGridLines = GridLines.Both Then
                    Dim bottom As Integer = Math.Min(view.Bottom, view.Y + HeaderHeight + RowCount * rh - mVScroll.Value)
                    For c As Integer = 0 To mColumnModel.Columns.Count - 1
                        Dim cb As Rectangle = ColumnBounds(c)
                        If cb.Width > 0 Then g.DrawLine(gridPen, cb.Right - 1, view.Y + HeaderHeight, cb.Right - 1, bottom)
                    Next
                End If
            End Using
        End Sub

#End Region

#Region "Mouse and keys"

        ''' <summary>
        ''' A press on the header sorts by that column; a press on a cell focuses and selects it
        ''' (before MouseDown and Click reach the form), ticks a check box cell, and may start editing.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            StopEditing(True)
            Focus()
            If mColumnModel IsNot Nothing Then
                Dim col As Integer = ColumnAt(e.X)
                If e.Y < ViewArea().Y + HeaderHeight Then
                    ' A left press anywhere on a header cell sorts by that column. This stub has
                    ' no column resizing by dragging a header edge, unlike XPTable.
                    If col >= 0 AndAlso e.Button = MouseButtons.Left Then
                        Sort(col, If(col = mSortColumn AndAlso mSortOrder = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending))
                    End If
                Else
                    Dim row As Integer = RowAt(e.Y)
                    If row >= 0 AndAlso col >= 0 Then
                        Dim wasFocused As Boolean = mFocused.Row = row AndAlso mFocused.Column = col
                        ' Selection is kept per row, and with MultiSelect only Ctrl toggles a row
                        ' in or out. Shift range selection, which XPTable offers, does nothing
                        ' special here, so a Shift press selects just the pressed row.
                        SelectCell(row, col, MultiSelect AndAlso (ModifierKeys And Keys.Control) = Keys.Control)
                        Dim cell As Cell = CellAt(row, col)
                        If e.Button = MouseButtons.Left AndAlso cell IsNot Nothing AndAlso cell.Enabled Then
                            If TypeOf mColumnModel.Columns(col) Is CheckBoxColumn Then
                                cell.Checked = Not cell.Checked
                            ElseIf EditStartAction = EditStartAction.SingleClick OrElse
                                   (EditStartAction = EditStartAction.SingleClickOnSelectedCell AndAlso wasFocused) Then
                                StartEditing(row, col)
                            End If
                        End If
                    End If
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left AndAlso EditStartAction = EditStartAction.MouseUp AndAlso RowAt(e.Y) = mFocused.Row Then
                StartEditing(mFocused.Row, mFocused.Column)
            End If
        End Sub

        Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
            MyBase.OnDoubleClick(e)
            If EditStartAction = EditStartAction.DoubleClick Then StartEditing(mFocused.Row, mFocused.Column)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If mVScroll.Visible Then
                mVScroll.Value = Math.Max(0, Math.Min(MaxScroll(mVScroll), mVScroll.Value - Math.Sign(e.Delta) * 3 * RowHeight))
            End If
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Space
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Dim col As Integer = Math.Max(0, mFocused.Column)
            ' Only Up, Down, Space and the custom edit key are handled. Left and Right neither
            ' move the focused cell nor change its column, unlike XPTable's keyboard navigation.
            Select Case e.KeyCode
                Case Keys.Up
                    If mFocused.Row > 0 Then SelectCell(mFocused.Row - 1, col, False)
                Case Keys.Down
                    If mFocused.Row < RowCount - 1 Then SelectCell(mFocused.Row + 1, col, False)
                Case Keys.Space
                    Dim cell As Cell = CellAt(mFocused.Row, mFocused.Column)
                    If cell IsNot Nothing AndAlso cell.Enabled AndAlso TypeOf mColumnModel.Columns(mFocused.Column) Is CheckBoxColumn Then cell.Checked = Not cell.Checked
                Case Else
                    If e.KeyCode = CustomEditKey AndAlso EditStartAction = EditStartAction.CustomKey Then StartEditing(mFocused.Row, mFocused.Column)
            End Select
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            Invalidate()
        End Sub

        Private Function CellAt(ByVal row As Integer, ByVal col As Integer) As Cell
            If row < 0 OrElse row >= RowCount OrElse col < 0 OrElse col >= ColumnCount Then Return Nothing
            Dim r As Row = mTableModel.Rows(row)
            Return If(col < r.Cells.Count, r.Cells(col), Nothing)
        End Function

        ''' <summary>Focuses a cell and selects its row, alone or (adding) beside the rows already selected.</summary>
        Private Sub SelectCell(ByVal row As Integer, ByVal col As Integer, ByVal adding As Boolean)
            If Not adding Then
                For Each r As Row In mTableModel.Rows
                    r.mSelectedCells = 0
                Next
            End If
            Dim target As Row = mTableModel.Rows(row)
            target.mSelectedCells = If(adding AndAlso target.mSelectedCells > 0, 0, If(FullRowSelect, target.Cells.Count, 1))
            FocusedCell = New CellPos(row, col)
        End Sub

#End Region

#Region "Editing"

        ''' <summary>Edits a text cell of an editable column in a text box; raises BeginEditing first.</summary>
        Private Sub StartEditing(ByVal row As Integer, ByVal col As Integer)
            Dim cell As Cell = CellAt(row, col)
            If cell Is Nothing OrElse Not cell.Enabled OrElse Not mColumnModel.Columns(col).Editable Then Return
            Dim kind As Type = mColumnModel.Columns(col).GetType()
            ' Text, number and combo box columns are all edited in the same plain TextBox. Any
            ' other column kind is never edited, and there are no up-down buttons or drop-down
            ' list. XPTable uses a number editor with spin buttons and a combo editor with a list,
            ' and it has editors for further kinds such as date-time.
            If kind IsNot GetType(TextColumn) AndAlso kind IsNot GetType(NumberColumn) AndAlso kind IsNot GetType(ComboBoxColumn) Then Return
            ' The event is raised, but editing always goes on afterwards, because these arguments
            ' offer no way to cancel.
            RaiseEvent BeginEditing(Me, New CellEditEventArgs(cell, row, col))
            mEditCell = cell
            mEditor.Bounds = CellBounds(row, col)
            mEditor.Font = cell.Font
            mEditor.Text = cell.Text
            mEditor.Visible = True
            mEditor.Focus()
            mEditor.SelectAll()
        End Sub

        Private Sub StopEditing(ByVal keep As Boolean)
            If mEditCell Is Nothing Then Return
            Dim cell As Cell = mEditCell
            mEditCell = Nothing
            ' The typed text is stored as it stands, with no check that a number column's text is
            ' a number. XPTable's number editor accepts only numeric input.
            If keep Then cell.Text = mEditor.Text
            mEditor.Visible = False
            Invalidate()
        End Sub

        Private Sub EditorKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Escape Then
                StopEditing(e.KeyCode = Keys.Enter)
                Focus()
                e.Handled = True
            End If
        End Sub

#End Region

    End Class

End Namespace
