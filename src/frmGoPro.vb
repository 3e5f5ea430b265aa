''' <summary>
''' Shows the user's subscription state when the form loads and offers an upgrade page or a trial
''' request. The load handler reads cSubscriptions.Subscription once and stores the trial flags and
''' days left in the form's fields. It then sets label and button visibility for three cases: trial,
''' paid subscription or no subscription. Requesting a trial creates one through cSubscriptions, and
''' the form closes only if a valid subscription then exists.
''' </summary>
Public Class frmGoPro

    Dim DaysLeftTrial As Integer = 0
    Dim TrialMode As Boolean = True
    Dim TrialExpired As Boolean = True
    Dim HasASubscription As Boolean = False
    Dim HasMonthlySubscription As Boolean = False
    Private Sub frmGoPro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim Subscription As GardaTorWS.SubscriptionType = cSubscriptions.Subscription

        If Subscription.TrialMode Then
            TrialMode = True
            ' Whole days from now to the end date, plus one. An end two whole days ahead gives 2 +
            ' 1 = 3 days left; once the end has passed by a full day, the result drops below 1.
            DaysLeftTrial = DateDiff(DateInterval.Day, Now, Subscription.SubscriptionEnd) + 1
            If DaysLeftTrial < 1 Then
                TrialExpired = True

            Else
                TrialExpired = False

            End If

        Else
            TrialMode = False

        End If

        ' A positive id means a subscription record exists, trial or paid. Zero or less takes the
        ' branch for users who never subscribed.
        If Subscription.SubscriptionId > 0 Then
            HasASubscription = True
            If Subscription.TrialMode Then
                'Trial, So show days left, Hide GoPro Label
                lblTrialMode.Visible = True
                lblUpgradePro.Visible = False
                btnRequestTrial.Visible = False
                lblDaysLeftOfTrial.Text = DaysLeftTrial.ToString & " Days Left of the Trial"
                lblDaysLeftOfTrial.Visible = True

            Else
                'paying subscriber - hide days left, Show GoPro label
                lblTrialMode.Visible = False
                lblUpgradePro.Visible = True
                btnRequestTrial.Visible = True
                ' The end date here comes from cSubscriptions.SubscriptionEnd, not from the
                ' Subscription object read above.
                lblDaysLeftOfTrial.Text = "Subscription Ends - " & cSubscriptions.SubscriptionEnd.ToShortDateString
                lblDaysLeftOfTrial.Visible = True

            End If


        Else
            'no subscription so never been a trial - Show GoPro label
            lblTrialMode.Visible = False
            lblUpgradePro.Visible = True
            btnRequestTrial.Visible = True
        End If

        Subscription = Nothing

    End Sub

    Private Sub btnUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpgrade.Click

        ' Starting a process with a URL as its file name opens the page in the default handler.
        ' Any exception is caught and ignored, so a failure shows nothing.
        Try
            Dim p As New System.Diagnostics.Process()
            Dim url As String = "http://www.vendor.example/Registration/ProRegistration.aspx"
            p.StartInfo.FileName = url
            p.Start()
            p.Dispose()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnRequestTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRequestTrial.Click

        'create a trial account
        cSubscriptions.CreateTrialSubscription(cSubscriptions.SubscribedUser, "ASPRO")

        ' If the new trial does not make HasValidSubscription true, the form stays open with no
        ' message.
        If cSubscriptions.HasValidSubscription() Then
            MsgBox("Trial Account Successfully Created", MsgBoxStyle.OkOnly)
            Close()
        End If

    End Sub

End Class
