''' <summary>
''' Startup form that shows the version, runs the startup routines and then opens the main selling
''' form, either on its own after half a second or when Go is clicked. Both paths go through
''' RunMainProgram, which records the previous version, creates the main form and shows it. A second
''' timer hides this form once the main form is visible, and closing the main form closes this one
''' too.
''' </summary>
Public Class frmInitialStartup

    ''' <summary>
    ''' Declared WithEvents so the FormClosed handler follows whichever form RunMainProgram assigns
    ''' here.
    ''' </summary>
    Private WithEvents f_main As New System.Windows.Forms.Form
    Private TimerCount As Integer = 4

    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        ' Stopping the startup timer first keeps its tick from starting the main program a second
        ' time.
        tmrStartup.Enabled = False
        RunMainProgram()
    End Sub
    Private Sub RunMainProgram()
        btnGo.Visible = False
        radPro.Visible = False
        radStandard.Visible = False
        lblStarting.Visible = True
        lblPleaseWait.Visible = True
        ' Repaints the changed labels at once, before the main form is built.
        Me.Refresh()

        g_ProVersion = True

        If g_ProVersion Then
            cSubscriptions.WritePreviousVersion(GardaTorWS.SubscriptionProductType.ASPRO)
        Else
            cSubscriptions.WritePreviousVersion(GardaTorWS.SubscriptionProductType.DalriRa)
        End If

        If g_ProVersion Then
            f_main = New frmProSelling
        Else
            f_main = New frmMain
        End If
        f_main.Visible = False
        f_main.Show()
        ' Polls every 500 ms and hides this form once the main form is visible.
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub f_main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles f_main.FormClosed
        Me.Close()
    End Sub
    Private Sub frmInitialStartup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim l_done As Boolean
        Try
            ' CurrentDeployment throws when the application is not network-deployed. The fallback
            ' then uses the label's own text as a format template, filled with Major, Minor,
            ' Revision and Build in that order.
            Version.Text = Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
        Catch ex As Exception
            Version.Text = String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Revision, My.Application.Info.Version.Build)
        End Try

        l_done = False
        l_done = InitialStartup()
        l_done = False

        cAccounts.e_InitializeAccounts()
        cAccounts.p_CurrentUserId = 1
        tmrStartup.Interval = 500
        ' Gives the user 500 ms to click Go before startup continues on its own.
        tmrStartup.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If f_main.Visible Then
            Timer1.Enabled = False
            Me.Hide()
            Me.Visible = False
        End If
    End Sub

    Private Sub tmrStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick
        ' Disabling first makes this a one-shot tick.
        tmrStartup.Enabled = False
        RunMainProgram()
    End Sub
End Class
