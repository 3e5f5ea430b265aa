' A picture tile showing an image above its file name and carrying an index that the host assigns.
' Clicks, double-clicks and mouse presses on the tile, its picture box or its name label are
' forwarded as events carrying that index, so a host holding many tiles can tell which one was
' used; btnAdd raises the same click event. Setting p_Image recentres the picture horizontally.
Imports System.Windows.Forms
Public Class ctlPicView
    Private m_Filename As String = ""
    Private m_index As Integer

#Region "Property Let/Set/Get "

    Public Property p_index() As Integer
        Get
            Return m_index
        End Get
        Set(ByVal value As Integer)
            m_index = value
        End Set
    End Property

    Public Property p_Filename() As String
        Get
            Return m_Filename
        End Get
        Set(ByVal Value As String)
            m_Filename = Value
            ' Only the part after the last backslash is shown: for "pics\a.jpg" InStrRev gives 5
            ' and Mid starts at 6, giving "a.jpg"; with no backslash InStrRev gives 0 and the
            ' whole name is shown.
            lblName.Text = Mid(m_Filename, InStrRev(m_Filename, "\") + 1)
        End Set
    End Property

    Public Property p_BackColor() As Color
        Get
            Return Me.BackColor
        End Get
        Set(ByVal Value As Color)
            Me.BackColor = Value
        End Set
    End Property

    Public WriteOnly Property p_Image() As Image
        Set(ByVal value As Image)
            ' Mono's libgdiplus paints no 24bpp image in a picture box its own size (AutoSize), so
            ' a 32bpp copy is shown.
            If Not value Is Nothing Then value = New Bitmap(value)
            picimage.Image = value
            ' The picture box has already taken the image's size, so a control 120 wide and an
            ' image 80 wide give Left = 20.
            picimage.Left = (Me.Width - picimage.Width) / 2
            picimage.Top = 5
        End Set
    End Property

#End Region

    Public Event e_Clicked(ByVal index As Integer)
    Public Event e_DoubleClicked(ByVal index As Integer)
    Public Event e_MouseDown(ByVal Sender As Object, ByVal index As Integer)

    Private Sub ctlPicView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub picimage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, lblName.Click, picimage.Click
        RaiseEvent e_Clicked(m_index)
    End Sub

    Private Sub picimage_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick, picimage.DoubleClick, lblName.DoubleClick
        RaiseEvent e_DoubleClicked(m_index)
    End Sub

    Private Sub ctlPicView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, picimage.MouseDown, lblName.MouseDown
        ' Sender is whichever of the three controls was pressed, not always this control.
        RaiseEvent e_MouseDown(sender, m_index)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        RaiseEvent e_Clicked(m_index)
    End Sub

End Class
