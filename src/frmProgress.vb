''' <summary>
''' Draws a row of four growing circles below the labels on a 50 ms timer while other work runs.
''' </summary>
Public Class frmProgress
    Dim g As Graphics
    Dim myPen As Pen
    Dim CircleSize As Integer = 5
    Private p_Title As String
    Private p_MainText As String
    Dim CurrentCircle As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property TitleText() As String
        Set(ByVal value As String)
            p_Title = value
            lblTitle.Text = p_Title

        End Set
    End Property
    Public WriteOnly Property MainText() As String
        Set(ByVal value As String)
            p_MainText = value
            lblMainText.Text = p_MainText

        End Set
    End Property

    Public Sub CloseProgress()
        ' Close this form, on the thread that shows it.
        If Me.IsHandleCreated Then Me.Invoke(New MethodInvoker(AddressOf Me.Close))
    End Sub

    Private Sub DrawCircle(ByVal Diameter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal PenColor As System.Drawing.Color)
        myPen.Color() = PenColor
        ' Centres the square on (x, y). For example, diameter 40 at (250, 160) gives a 40×40
        ' rectangle at (230, 140).
        g.DrawEllipse(myPen, New Rectangle(CInt(x - Diameter / 2), CInt(y - Diameter / 2), Diameter, Diameter))
    End Sub

    Public Sub New(ByVal ProgressTitle As String, ByVal ProgressText As String)
        InitializeComponent()
        ' To keep in front
        p_MainText = ProgressText
        p_Title = ProgressTitle
        lblTitle.Text = p_Title
        lblMainText.Text = p_MainText
        Me.TopMost = True
    End Sub

    Private Sub frmProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This form is launched on a new thread by the caller.  Hence, because this thread hasnt designed this form, we need illegal cross thread calls
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False


        ' Start the timer
        g = Me.CreateGraphics()
        myPen = New Pen(Color.White)
        myPen.Width = 3
        ' Each position takes 8 ticks (sizes 5 to 40), so 400 ms per circle and 1.6 s for the row
        ' of four.
        Timer1.Interval = 50
        Timer1.Enabled = True
    End Sub

    Private Sub frmProgress_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stop drawing and release the drawing objects
        Timer1.Enabled = False
        If g IsNot Nothing Then
            g.Dispose()
            g = Nothing
        End If
        If myPen IsNot Nothing Then
            myPen.Dispose()
            myPen = Nothing
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim CircleYPos As Integer = 160
        ' Erases the previous circle by redrawing it in the form's back colour, so this colour
        ' must match BackColor.
        DrawCircle(CircleSize, (100 * CurrentCircle) + 50, CircleYPos, Color.SteelBlue)

        CircleSize = CircleSize + 5
        If CircleSize > 40 Then 'increment circle when its reached a diameter of 40 
            CurrentCircle = CurrentCircle + 1
            ' Positions 0 to 3 give centres at x = 50, 150, 250 and 350, which fits the
            ' 400-pixel-wide client area.
            If CurrentCircle > 3 Then
                CurrentCircle = 0
            End If
            CircleSize = 5
        End If

        ' The circle fades as it grows: alpha 200 - 2 × size runs from 190 at size 5 down to 120
        ' at size 40.
        DrawCircle(CircleSize, (100 * CurrentCircle) + 50, CircleYPos, Color.FromArgb(200 - 2 * CircleSize, 255, 255, 255))
    End Sub
End Class
