' Stand-in for Lybra.Forms.Controls, a control library that no registry serves (README): a button
' painted with a gradient that changes its text colour and border while the mouse is over it.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Lybra.Forms.Controls

    Public Class HoverGradientButton
        Inherits Button

        Private m_Hover As Boolean
        Private m_Tip As New ToolTip
        Private m_ToolTipActive As Boolean
        Private m_ToolTipText As String = ""

        Public Property BackColor2 As Color = Color.White
        Public Property BorderHover As Boolean = True
        Public Property BorderHoverColor As Color = Color.Black
        Public Property BorderNormal As Boolean = True
        Public Property HoverForeColor As Color = Color.Blue

        Public Property ToolTipActive() As Boolean
            Get
                Return m_ToolTipActive
            End Get
            Set(ByVal value As Boolean)
                m_ToolTipActive = value
                m_Tip.SetToolTip(Me, If(value, m_ToolTipText, Nothing))
            End Set
        End Property

        Public Property ToolTipText() As String
            Get
                Return m_ToolTipText
            End Get
            Set(ByVal value As String)
                m_ToolTipText = value
                If m_ToolTipActive Then m_Tip.SetToolTip(Me, value)
            End Set
        End Property

        Protected Overrides Sub OnMouseEnter(ByVal e As EventArgs)
            m_Hover = True
            Invalidate()
            MyBase.OnMouseEnter(e)
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            m_Hover = False
            Invalidate()
            MyBase.OnMouseLeave(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            Using b As New LinearGradientBrush(r, BackColor, BackColor2, LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(b, r)
            End Using
            ' The image stands at the left, the text where TextAlign puts it.
            If Image IsNot Nothing Then e.Graphics.DrawImage(Image, 4, (r.Height - Image.Height) \ 2, Image.Width, Image.Height)
            Dim fc As Color = ForeColor
            If Not Enabled Then
                fc = SystemColors.GrayText
            ElseIf m_Hover And Not HoverForeColor.IsEmpty Then
                fc = HoverForeColor
            End If
            Dim f As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.HorizontalCenter
            If (TextAlign And (ContentAlignment.TopLeft Or ContentAlignment.MiddleLeft Or ContentAlignment.BottomLeft)) <> 0 Then f = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
            If (TextAlign And (ContentAlignment.TopRight Or ContentAlignment.MiddleRight Or ContentAlignment.BottomRight)) <> 0 Then f = TextFormatFlags.VerticalCenter Or TextFormatFlags.Right
            TextRenderer.DrawText(e.Graphics, Text, Font, Rectangle.Inflate(r, -3, 0), fc, f)
            If (m_Hover And BorderHover) Or (Not m_Hover And BorderNormal) Then
                Using pen As New Pen(If(m_Hover, BorderHoverColor, ControlPaint.Dark(BackColor2)))
                    e.Graphics.DrawRectangle(pen, 0, 0, r.Width - 1, r.Height - 1)
                End Using
            End If
        End Sub

    End Class

    ' Declared by two forms and never created by them: only the type is needed.
    Public Class HoverButtonBand
        Inherits Panel
    End Class

End Namespace
