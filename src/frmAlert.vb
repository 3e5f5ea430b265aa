''' <summary>
''' Shows a small alert window near the bottom-right of the primary screen that summarizes pending
''' alerts. Each time the form becomes visible, RefillData counts the alerts in HighQ, MediumQ and
''' LowQ by type, writes the counts to labels and colors the form by the highest non-empty queue.
''' Minimizing or clicking Button1 hides the form instead of closing it, so the same instance is
''' shown again later and recounts then. SetLocation needs FormWidth and FormHeight, which are
''' captured in Load.
''' </summary>
Public Class frmAlert
    Public Property FormColor() As System.Drawing.Color
        Get
            Return Me.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)
            Me.BackColor = Value
        End Set
    End Property

    Private Sub RestoreWindow()
        SetLocation()
        Me.Show()
        Me.Opacity = 100
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
        Me.Show()
    End Sub

    Private Sub SetLocation()

        ' The form sits 5 pixels in from the right and 20 pixels up from the bottom of the working
        ' area; for example, with a right edge of 1920 and a width of 300, X is 1615.
        Me.Location = New Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Right - FormWidth - 5, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Bottom - FormHeight - 20)

    End Sub

    Private Sub frmAlert_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
        End If
    End Sub

    Private Sub frmAlert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The size must be recorded before SetLocation runs, or the position would be computed
        ' from zero width and height.
        FormWidth = Me.Width
        FormHeight = Me.Height
        SetLocation()
        Me.Show()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds 0.01 opacity, and the timer turns itself off once opacity passes
        ' [Global].MaxAlertOpacity.
        Me.Opacity = Me.Opacity + 0.01
        If Me.Opacity > [Global].MaxAlertOpacity Then Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    Dim FormWidth As Integer
    Dim FormHeight As Integer

    ''' <summary>
    ''' Counts are rebuilt on every show, so they reflect the queues at that moment rather than when
    ''' the form was created.
    ''' </summary>
    Private Sub frmAlert_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Me.Opacity = 100

            RefillData()
        End If
    End Sub

    Sub RefillData()
        Dim qatn As Integer 'ask questions
        Dim iatn As Integer 'bids
        Dim satn As Integer 'sold
        Dim patn As Integer 'paid
        Dim y As Integer
        qatn = 0
        iatn = 0
        satn = 0
        patn = 0
        ' Later checks overwrite earlier ones, so the most urgent non-empty queue wins: with LowQ
        ' and HighQ both non-empty, the form turns red.
        FormColor = Color.PowderBlue
        If LowQ.Count > 0 Then
            FormColor = Color.LightGreen
        End If
        If MediumQ.Count > 0 Then
            FormColor = Color.Orange
        End If
        If HighQ.Count > 0 Then
            FormColor = Color.Red
        End If


        ' Indexes run from 1 to Count, so each queue is read as 1-based. Alerts whose type is not
        ' one of the four checked are not counted.
        For y = 1 To HighQ.Count
            If HighQ(y).alert_type = cAlerts.AlertType.aSellQuestion Then
                qatn = qatn + 1
            ElseIf HighQ(y).alert_type = cAlerts.AlertType.aBid Then
                iatn = iatn + 1
            ElseIf HighQ(y).alert_type = cAlerts.AlertType.aSellItemSold Then
                satn = satn + 1
            ElseIf HighQ(y).alert_type = cAlerts.AlertType.aPaid Then
                patn = patn + 1
            End If
        Next
        For y = 1 To MediumQ.Count
            If MediumQ(y).alert_type = cAlerts.AlertType.aSellQuestion Then
                qatn = qatn + 1
            ElseIf MediumQ(y).alert_type = cAlerts.AlertType.aBid Then
                iatn = iatn + 1
            ElseIf MediumQ(y).alert_type = cAlerts.AlertType.aSellItemSold Then
                satn = satn + 1
            ElseIf MediumQ(y).alert_type = cAlerts.AlertType.aPaid Then
                patn = patn + 1
            End If
        Next
        For y = 1 To LowQ.Count
            If LowQ(y).alert_type = cAlerts.AlertType.aSellQuestion Then
                qatn = qatn + 1
            ElseIf LowQ(y).alert_type = cAlerts.AlertType.aBid Then
                iatn = iatn + 1
            ElseIf LowQ(y).alert_type = cAlerts.AlertType.aSellItemSold Then
                satn = satn + 1
            ElseIf LowQ(y).alert_type = cAlerts.AlertType.aPaid Then
                patn = patn + 1
            End If
        Next
        Me.lblQuestions.Text = qatn.ToString
        Me.lblBids.Text = iatn.ToString
        Me.lblSoldItems.Text = satn.ToString
        Me.lblPaidItems.Text = patn.ToString
        Me.lblSoldAwaitingShipping.Text = GetSellerTransactions.GetSoldCountAwaitingShipping.ToString
    End Sub


End Class
