' Stand-in for the TaskBarNotifier pop-up class that the program used without its source (README): a
' small borderless window that slides up at the bottom right of the screen, shows a title and a text on
' the bitmaps it is given, stays for the time given to Show and slides away again.
Imports System.Drawing
Imports System.Windows.Forms

Public Class TaskBarNotifier
    Inherits Form

    Private Enum Phase
        Hidden
        Appearing
        Staying
        Disappearing
    End Enum

    Private m_Background As Image
    Private m_Close As Image
    Private m_CloseAt As Point
    Private m_Title As String = ""
    Private m_Content As String = ""
    Private m_MsShow, m_MsStay, m_MsHide As Integer
    Private m_Phase As Phase = Phase.Hidden
    Private m_Shown As Double           ' 0 = below the screen's edge, 1 = all in view
    Private m_PhaseStart As DateTime
    Private m_Over As String = ""       ' "title", "text", "close" or ""
    Private WithEvents m_Timer As New Timer With {.Interval = 15}

    Public Property TitleRectangle As Rectangle
    Public Property TextRectangle As Rectangle
    Public Property NormalTitleColor As Color = Color.Black
    Public Property HoverTitleColor As Color = Color.Black
    Public Property NormalContentColor As Color = Color.Black
    Public Property HoverContentColor As Color = Color.Black
    Public Property CloseButtonClickEnabled As Boolean = True
    Public Property TitleClickEnabled As Boolean
    Public Property TextClickEnabled As Boolean = True
    Public Property DrawTextFocusRect As Boolean
    Public Property KeepVisibleOnMouseOver As Boolean = True
    Public Property ReShowOnMouseOver As Boolean

    Public Sub New()
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
        TopMost = True
        BackColor = Color.SteelBlue
        DoubleBuffered = True
    End Sub

    Protected Overrides ReadOnly Property ShowWithoutActivation() As Boolean
        Get
            Return True
        End Get
    End Property

    ''' <summary>The window takes the bitmap's size; pixels of transparencyKey are not shown.</summary>
    Public Sub SetBackgroundBitmap(ByVal image As Image, ByVal transparencyKey As Color)
        m_Background = image
        Me.TransparencyKey = transparencyKey
    End Sub

    Public Sub SetCloseBitmap(ByVal image As Image, ByVal transparencyKey As Color, ByVal position As Point)
        m_Close = image
        m_CloseAt = position
    End Sub

    ''' <summary>
    ''' Times are in milliseconds: sliding up, staying, sliding away. A call while the window is up
    ''' shows the new title and text and starts its stay again.
    ''' </summary>
    Public Overloads Sub Show(ByVal title As String, ByVal content As String, ByVal timeToShow As Integer, ByVal timeToStay As Integer, ByVal timeToHide As Integer)
        m_Title = title
        m_Content = content
        m_MsShow = timeToShow
        m_MsStay = timeToStay
        m_MsHide = timeToHide
        ' The window holds the skin and at least the title, text and close areas.
        Dim w As Integer = Math.Max(TitleRectangle.Right, TextRectangle.Right) + 8
        Dim h As Integer = Math.Max(TitleRectangle.Bottom, TextRectangle.Bottom) + 8
        If m_Background IsNot Nothing Then w = Math.Max(w, m_Background.Width) : h = Math.Max(h, m_Background.Height)
        If m_Close IsNot Nothing Then w = Math.Max(w, m_CloseAt.X + m_Close.Width) : h = Math.Max(h, m_CloseAt.Y + m_Close.Height)
        Size = New Size(w, h)
        StartPhase(If(m_Phase = Phase.Staying, Phase.Staying, Phase.Appearing))
        Place()
        If Not Visible Then MyBase.Show()
        Invalidate()
        m_Timer.Start()
    End Sub

    Private Sub StartPhase(ByVal p As Phase)
        m_Phase = p
        m_PhaseStart = DateTime.Now
    End Sub

    Private Sub Place()
        Dim wa As Rectangle = Screen.PrimaryScreen.WorkingArea
        SetBounds(wa.Right - Width, wa.Bottom - CInt(Height * m_Shown), Width, Height)
    End Sub

    Private Sub m_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles m_Timer.Tick
        Dim tick As Double = m_Timer.Interval
        Dim mouseOver As Boolean = Bounds.Contains(Cursor.Position)
        Select Case m_Phase
            Case Phase.Appearing
                m_Shown = Math.Min(1.0, m_Shown + tick / Math.Max(m_MsShow, 1))
                If m_Shown >= 1.0 Then StartPhase(Phase.Staying)
            Case Phase.Staying
                If KeepVisibleOnMouseOver And mouseOver Then
                    m_PhaseStart = DateTime.Now
                ElseIf (DateTime.Now - m_PhaseStart).TotalMilliseconds >= m_MsStay Then
                    StartPhase(Phase.Disappearing)
                End If
            Case Phase.Disappearing
                If ReShowOnMouseOver And mouseOver Then
                    StartPhase(Phase.Appearing)
                Else
                    m_Shown = Math.Max(0.0, m_Shown - tick / Math.Max(m_MsHide, 1))
                    If m_Shown <= 0.0 Then HideNow()
                End If
        End Select
        If m_Phase <> Phase.Hidden Then Place()
    End Sub

    Private Sub HideNow()
        m_Timer.Stop()
        m_Phase = Phase.Hidden
        m_Shown = 0.0
        MyBase.Hide()
    End Sub

    Private Function CloseRectangle() As Rectangle
        If m_Close Is Nothing Then Return Rectangle.Empty
        Return New Rectangle(m_CloseAt, m_Close.Size)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        If m_Background IsNot Nothing Then g.DrawImage(m_Background, 0, 0, m_Background.Width, m_Background.Height)
        If m_Close IsNot Nothing Then g.DrawImage(m_Close, m_CloseAt.X, m_CloseAt.Y, m_Close.Width, m_Close.Height)
        Dim flags As TextFormatFlags = TextFormatFlags.WordBreak Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
        Using tf As New Font(Font, FontStyle.Bold)
            TextRenderer.DrawText(g, m_Title, tf, TitleRectangle, If(m_Over = "title", HoverTitleColor, NormalTitleColor), flags)
        End Using
        Dim overText As Boolean = m_Over = "text"
        Using cf As New Font(Font, If(overText And TextClickEnabled, FontStyle.Underline, FontStyle.Regular))
            TextRenderer.DrawText(g, m_Content, cf, TextRectangle, If(overText, HoverContentColor, NormalContentColor), flags)
        End Using
        If DrawTextFocusRect And overText And TextClickEnabled Then ControlPaint.DrawFocusRectangle(g, TextRectangle)
    End Sub

    Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
        Dim over As String = ""
        If CloseRectangle.Contains(e.Location) Then
            over = "close"
        ElseIf TitleRectangle.Contains(e.Location) Then
            over = "title"
        ElseIf TextRectangle.Contains(e.Location) Then
            over = "text"
        End If
        If over <> m_Over Then
            m_Over = over
            Cursor = If((over = "close" And CloseButtonClickEnabled) Or (over = "title" And TitleClickEnabled) Or (over = "text" And TextClickEnabled), Cursors.Hand, Cursors.Default)
            Invalidate()
        End If
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
        m_Over = ""
        Cursor = Cursors.Default
        Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        If m_Over = "close" And CloseButtonClickEnabled Then
            HideNow()
        End If
    End Sub

End Class
