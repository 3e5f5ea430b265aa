' Replaces the XPTable grid library for this program (README): header renderers, the edit start
' setting and the event arguments that the program's screens use.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports XPTable.Models

Namespace XPTable.Renderers

    ''' <summary>Paints the background of a column header; the kinds differ only in look.</summary>
    Public MustInherit Class HeaderRenderer
        ''' <summary>
        ''' Renderers here paint only the header background, and the table draws the caption and
        ''' sort triangle itself. XPTable's renderers paint the whole header, and its
        ''' XPHeaderRenderer draws with the system visual styles rather than the flat fill used
        ''' here.
        ''' </summary>
        Friend MustOverride Sub PaintBackground(ByVal g As Graphics, ByVal bounds As Rectangle)
    End Class

    Public Class GradientHeaderRenderer
        Inherits HeaderRenderer
        Friend Overrides Sub PaintBackground(ByVal g As Graphics, ByVal bounds As Rectangle)
            If bounds.Width <= 0 OrElse bounds.Height <= 0 Then Return
            Using b As New LinearGradientBrush(bounds, SystemColors.ControlLightLight, SystemColors.ControlDark, LinearGradientMode.Vertical)
                g.FillRectangle(b, bounds)
            End Using
            g.DrawLine(SystemPens.ControlDarkDark, bounds.Right - 1, bounds.Top, bounds.Right - 1, bounds.Bottom - 1)
        End Sub
    End Class

    Public Class XPHeaderRenderer
        Inherits HeaderRenderer
        Friend Overrides Sub PaintBackground(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.FillRectangle(SystemBrushes.ControlLightLight, bounds)
            g.DrawLine(SystemPens.ControlDark, bounds.Left, bounds.Bottom - 1, bounds.Right - 1, bounds.Bottom - 1)
            g.DrawLine(SystemPens.ControlDark, bounds.Right - 1, bounds.Top + 3, bounds.Right - 1, bounds.Bottom - 4)
        End Sub
    End Class

    Public Class FlatHeaderRenderer
        Inherits HeaderRenderer
        Friend Overrides Sub PaintBackground(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.FillRectangle(SystemBrushes.Control, bounds)
            g.DrawRectangle(SystemPens.ControlDark, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1)
        End Sub
    End Class

End Namespace

Namespace XPTable.Editors

    ''' <summary>What starts editing a text cell. CustomKey (3) edits only on Table.CustomEditKey.</summary>
    Public Enum EditStartAction
        DoubleClick = 0
        SingleClick = 1
        SingleClickOnSelectedCell = 2
        CustomKey = 3
        None = 4
        MouseUp = 5
    End Enum

End Namespace

Namespace XPTable.Events

    Public Delegate Sub ColumnEventHandler(ByVal sender As Object, ByVal e As ColumnEventArgs)
    Public Delegate Sub CellEditEventHandler(ByVal sender As Object, ByVal e As CellEditEventArgs)

    ''' <summary>Names the column that an event (such as EndSort) concerns.</summary>
    Public Class ColumnEventArgs
        Inherits EventArgs
        Private ReadOnly mColumn As Column

        Public Sub New(ByVal column As Column)
            mColumn = column
        End Sub

        Public ReadOnly Property Column() As Column
            Get
                Return mColumn
            End Get
        End Property
    End Class

    ''' <summary>The cell whose editing begins, with its row and column index.</summary>
    Public Class CellEditEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' There is no Cancel or Editor member, so a BeginEditing handler in this stub can only
        ''' observe the edit. With XPTable's arguments, a handler can cancel the edit before it
        ''' starts.
        ''' </summary>
        Private ReadOnly mCell As Cell
        Private ReadOnly mRow As Integer
        Private ReadOnly mColumn As Integer

        Public Sub New(ByVal cell As Cell, ByVal row As Integer, ByVal column As Integer)
            mCell = cell
            mRow = row
            mColumn = column
        End Sub

        Public ReadOnly Property Cell() As Cell
            Get
                Return mCell
            End Get
        End Property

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
    End Class

End Namespace
