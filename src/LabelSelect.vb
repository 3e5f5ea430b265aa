''' <summary>
''' Shows a grid of label positions, xlabels columns by ylabels rows, as black rectangles on Panel1
''' and lets the user pick one with the mouse, outlining it in red and keeping its row-major number
''' in m_LabelNumber. Both counts must be set to positive values before drawlabels, InitialiseLabels
''' or a press on the panel, as each layout divides by them; Panel1_Paint checks this before
''' redrawing. drawlabels, Panel1_MouseDown and InitialiseLabels repeat the same layout arithmetic,
''' so a change to it must be made in all three. OK or Cancel hides the form and reports the choice,
''' or -1, through Finished.
''' </summary>
Public Class LabelSelect
    Private m_labelX As Integer
    Private m_labelY As Integer

    ''' <summary>
    ''' Starts at 0, so once both counts are set a repaint marks the first cell until a press or
    ''' InitialiseLabels changes it.
    ''' </summary>
    Private m_LabelNumber As Integer

    Public Property xlabels()
        Get
            Return m_labelX
        End Get
        Set(ByVal value)
            m_labelX = value
        End Set
    End Property

    Public Property ylabels()
        Get
            Return m_labelY
        End Get
        Set(ByVal value)
            m_labelY = value
        End Set
    End Property

    Public Sub drawlabels()

        ' The grid goes straight to the screen. Panel1_Paint draws it again whenever the panel is
        ' repainted.
        Using pDraw As Graphics = Panel1.CreateGraphics, blackPen As New Pen(Drawing.Color.Black)

        ' A quarter of the width is left for gaps, shared over columns + 1 spaces; / divides in
        ' floating point and the result is rounded into the Integer. With a width of 400 and 3
        ' columns, itemwidth is 300 / 3 = 100 and xgap is 100 / 4 = 25, so cells start at 25, 150
        ' and 275 and the last ends 25 short of the edge.
        Dim itemwidth As Integer = (Panel1.Width - Panel1.Width / 4) / m_labelX
        Dim xgap As Integer = Panel1.Width / 4 / (m_labelX + 1)
        ' Rows are laid out the same way from the height.
        Dim itemheight As Integer = (Panel1.Height - Panel1.Height / 4) / m_labelY
        Dim heightgap As Integer = Panel1.Height / 4 / (m_labelY + 1)

        For x As Integer = 0 To m_labelX - 1
            For y As Integer = 0 To m_labelY - 1
                ' The left edge is one gap plus x steps of cell width and gap; the top edge works
                ' the same way with y.
                pDraw.DrawRectangle(blackPen, New Rectangle(xgap + (itemwidth + xgap) * x, heightgap + (itemheight + heightgap) * y, itemwidth, itemheight))
            Next
        Next
        End Using
    End Sub
    Private Sub LabelSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        If m_labelX > 0 AndAlso m_labelY > 0 Then InitialiseLabels(m_LabelNumber)
    End Sub

    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click

    End Sub

    Private Sub Panel1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseDown
        Dim xpos As Integer = e.X
        Dim ypos As Integer = e.Y
        Dim x, y As Integer
        x = -1
        y = -1

        Dim seldisplayx As Integer = -1
        Dim seldisplayy As Integer = -1
        Using pDraw As Graphics = Panel1.CreateGraphics, blackPen As New Pen(Drawing.Color.Black), redPen As New Pen(Drawing.Color.Red)

        Dim itemwidth As Integer = (Panel1.Width - Panel1.Width / 4) / m_labelX
        Dim xgap As Integer = Panel1.Width / 4 / (m_labelX + 1)
        Dim itemheight As Integer = (Panel1.Height - Panel1.Height / 4) / m_labelY
        Dim heightgap As Integer = Panel1.Height / 4 / (m_labelY + 1)


        ' The comparisons are strict, so a press on a cell's border line or in a gap leaves
        ' seldisplayx at -1 and clears the selection.
        For x = 0 To m_labelX - 1
            For y = 0 To m_labelY - 1
                If xpos > xgap + (itemwidth + xgap) * x And xpos < xgap + (itemwidth + xgap) * x + itemwidth AndAlso ypos > heightgap + (itemheight + heightgap) * y And ypos < heightgap + (itemheight + heightgap) * y + itemheight Then
                    seldisplayx = x
                    seldisplayy = y
                End If
            Next
        Next

        ' Every cell is outlined in black again first, which paints over the red outline of the
        ' previous selection at the same coordinates.
        For x = 0 To m_labelX - 1
            For y = 0 To m_labelY - 1
                pDraw.DrawRectangle(blackPen, New Rectangle(xgap + (itemwidth + xgap) * x, heightgap + (itemheight + heightgap) * y, itemwidth, itemheight))
            Next
        Next
        m_LabelNumber = -1
        If seldisplayx > -1 Then
            pDraw.DrawRectangle(redPen, New Rectangle(xgap + (itemwidth + xgap) * seldisplayx, heightgap + (itemheight + heightgap) * seldisplayy, itemwidth, itemheight))
            ' With 3 columns, column 2 of row 1 gives 3 * 1 + 2 = 5, which InitialiseLabels turns
            ' back into the same cell.
            m_LabelNumber = m_labelX * seldisplayy + seldisplayx
        End If
        End Using

    End Sub

    ''' <summary>
    ''' Redraws the whole grid, marks the cell numbered LabelNum and stores that number;
    ''' Panel1_Paint calls it with the stored number so a repaint keeps the selection.
    ''' </summary>
    Public Sub InitialiseLabels(ByVal LabelNum)
        Dim seldisplayx As Integer = -1
        Dim seldisplayy As Integer = -1
        ' Reverses the numbering: 5 Mod 2 = 1 and 5 \ 2 = 2. With -1, Mod gives -1 or, with one
        ' column, \ gives -1, so no cell is marked and -1 is kept.
        seldisplayx = LabelNum Mod m_labelX
        seldisplayy = LabelNum \ m_labelX

        Dim x, y As Integer

        Using pDraw As Graphics = Panel1.CreateGraphics, blackPen As New Pen(Drawing.Color.Black), redPen As New Pen(Drawing.Color.Red)

        Dim itemwidth As Integer = (Panel1.Width - Panel1.Width / 4) / m_labelX
        Dim xgap As Integer = Panel1.Width / 4 / (m_labelX + 1)
        Dim itemheight As Integer = (Panel1.Height - Panel1.Height / 4) / m_labelY
        Dim heightgap As Integer = Panel1.Height / 4 / (m_labelY + 1)

        For x = 0 To m_labelX - 1
            For y = 0 To m_labelY - 1
                pDraw.DrawRectangle(blackPen, New Rectangle(xgap + (itemwidth + xgap) * x, heightgap + (itemheight + heightgap) * y, itemwidth, itemheight))
            Next
        Next
        ' Reset first so that a number with no cell to mark leaves the selection empty.
        m_LabelNumber = -1
        If seldisplayx > -1 AndAlso seldisplayy > -1 Then
            pDraw.DrawRectangle(redPen, New Rectangle(xgap + (itemwidth + xgap) * seldisplayx, heightgap + (itemheight + heightgap) * seldisplayy, itemwidth, itemheight))
            m_LabelNumber = m_labelX * seldisplayy + seldisplayx
        End If
        End Using

    End Sub
    ''' <summary>
    ''' Cancel always sends -1, and OK also sends -1 when no cell was picked.
    ''' </summary>
    Public Event Finished(ByVal labelnumber As Integer)
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        ' The form is hidden and pending messages are handled before the event is raised, so the
        ' hide is processed before handlers of Finished run.
        Me.Visible = False
        Application.DoEvents()
        RaiseEvent Finished(m_LabelNumber)
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.Visible = False
        Application.DoEvents()
        ' Clearing the stored number also means a later repaint of the panel marks no cell.
        m_LabelNumber = -1
        RaiseEvent Finished(m_LabelNumber)
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub


End Class
