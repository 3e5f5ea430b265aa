' Stand-in for System.Windows.Forms.Samples.HeaderStrip, a sample control that no registry serves (README):
' a ToolStrip that paints a dark header background under the white text the designers set.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace System.Windows.Forms.Samples

    Public Class HeaderStrip
        Inherits ToolStrip

        Public Sub New()
            MyBase.New()
            Me.Renderer = New HeaderRenderer
        End Sub

        Private Class HeaderRenderer
            Inherits ToolStripProfessionalRenderer

            Protected Overrides Sub OnRenderToolStripBackground(ByVal e As ToolStripRenderEventArgs)
                Dim r As Rectangle = e.AffectedBounds
                If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
                Using b As New LinearGradientBrush(r, Color.FromArgb(89, 135, 214), Color.FromArgb(4, 57, 148), LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(b, r)
                End Using
            End Sub

            Protected Overrides Sub OnRenderToolStripBorder(ByVal e As ToolStripRenderEventArgs)
            End Sub
        End Class

    End Class

End Namespace
