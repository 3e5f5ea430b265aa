''' <summary>
''' Shows counts of the user's eBay buying activity as link labels and opens detail forms from them.
''' RefreshStatus uses one cGetMyeBayBuying, built with the shared Context, to fetch each count and
''' write it as "N Items". It resets the feedback label to the placeholder "......", which both
''' feedback handlers treat as a state flag. While the placeholder shows, a click fetches the
''' feedback count through cFeedback; once a count shows, a click opens frmFeedback. The other
''' labels go through ShowForm, which picks a form by comparing object identity and opens a new
''' instance of it modally.
''' </summary>
Public Class ctlStatusBuying
    ''' <summary>
    ''' Set by the host. It is copied into cGetMyeBayBuying, cFeedback, frmGetMyeBayBuying and
    ''' frmFeedback, but not into frmBuyingAlerts.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext

    ''' <summary>
    ''' Seven counts are read in turn from one cGetMyeBayBuying, and each goes into its label as the
    ''' number plus " Items". For example, 3 unpaid items gives "3 Items" on llblPay.
    ''' </summary>
    Public Sub RefreshStatus()
        Dim CountUnpaid As Integer = 0
        Dim CountWaitingForPreApproval As Integer = 0
        Dim CountFeedbackOption As Integer = 0
        Dim CountBidding As Integer = 0
        Dim CountOutbid As Integer = 0
        Dim CountWon As Integer = 0
        Dim CountLost As Integer = 0

        CountWaitingForPreApproval = 0
        CountFeedbackOption = 0
        CountBidding = 0

        Dim CountWaitingReceiveItem As Integer = 0

        Dim GetMyeBayBuying As cGetMyeBayBuying
        GetMyeBayBuying = New cGetMyeBayBuying
        GetMyeBayBuying.Context = Me.Context

        CountWaitingForPreApproval = GetMyeBayBuying.GetNumberWaitingCheckoutItems()
        CountUnpaid = GetMyeBayBuying.GetNumberUnpaidItems()
        CountWaitingReceiveItem = GetMyeBayBuying.GetNumberWaitingForItems()
        llblCheckout.Text = CountWaitingForPreApproval.ToString & " Items"
        llblPay.Text = CountUnpaid.ToString & " Items"
        llblWaitingReceive.Text = CountWaitingReceiveItem.ToString & " Items"

        CountBidding = 0
        CountOutbid = 0

        CountBidding = GetMyeBayBuying.GetNumberBiddingItems()
        llblBidding.Text = CountBidding.ToString & " Items"

        CountOutbid = GetMyeBayBuying.GetNumberOutbidItems()
        llblOutbid.Text = CountOutbid.ToString & " Items"

        Dim CountBuyingLost As Integer = 0
        Dim CountBuyingWon As Integer = 0

        CountBuyingWon = GetMyeBayBuying.GetNumberWonItems()
        llblWon.Text = CountBuyingWon.ToString & " Items"

        CountLost = GetMyeBayBuying.GetNumberLostItems()
        llblDidNotWin.Text = CountLost.ToString & " Items"

        ' The feedback count is not fetched here. The placeholder makes the next click on this
        ' label load the count instead of opening the feedback form.
        llblWaitingFeedback.Text = "......"
    End Sub

    Private Sub ctlStatusBuying_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' Refreshes every count, then follows the same logic as the feedback link's click handler.
        RefreshStatus()
        ' RefreshStatus has just set the placeholder, so this branch runs after every refresh and
        ' the count is loaded straight away.
        If (llblWaitingFeedback.Text = "......") Then
            Dim Feedback As cFeedback = New cFeedback
            Feedback.context = Me.Context
            Dim CountItemsAwaitingMyBuyingFeedback As Integer = 0
            CountItemsAwaitingMyBuyingFeedback = Feedback.GetNumberItemsAwaitingFeedbackBuying()
            llblWaitingFeedback.Text = CountItemsAwaitingMyBuyingFeedback.ToString & " Items"
        Else
            Dim MyForm As frmFeedback
            MyForm = New frmFeedback()
            MyForm.Context = Me.Context
            MyForm.BuyingOrSelling = frmFeedback.BuyingOrSellingEnum.Buying
            MyForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' The argument is used only to tell which form was asked for. A matching call opens a fresh
    ''' instance with ShowDialog and disposes it after it closes. Any other form does nothing.
    ''' </summary>
    Private Sub ShowForm(ByVal frm As Form)

        ' The caller reads My.Forms.frmGetMyeBayBuying, which creates the default instance and
        ' stores it in this backing field. That is why the Is comparison matches.
        If frm Is My.Forms.m_frmGetMyeBayBuying Then
            Dim frmGetMyeBayBuying As frmGetMyeBayBuying
            frmGetMyeBayBuying = New frmGetMyeBayBuying
            frmGetMyeBayBuying.context = Me.Context
            frmGetMyeBayBuying.ShowDialog()
            frmGetMyeBayBuying.Dispose()
        ElseIf frm Is My.Forms.m_frmBuyingAlerts Then
            Dim TempForm As frmBuyingAlerts
            TempForm = New frmBuyingAlerts
            TempForm.ShowDialog()
            TempForm.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Checkout, pay, waiting-receive, won and did-not-win all open the same frmGetMyeBayBuying
    ''' view.
    ''' </summary>
    Private Sub llblCheckout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblCheckout.LinkClicked
        ShowForm(My.Forms.frmGetMyeBayBuying)
    End Sub

    Private Sub llblPay_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblPay.LinkClicked
        ShowForm(My.Forms.frmGetMyeBayBuying)
    End Sub

    Private Sub llblWaitingReceive_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWaitingReceive.LinkClicked
        ShowForm(My.Forms.frmGetMyeBayBuying)
    End Sub

    ''' <summary>
    ''' Bidding and outbid both open frmBuyingAlerts, which is shown without a Context.
    ''' </summary>
    Private Sub llblBidding_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblBidding.LinkClicked
        ShowForm(My.Forms.frmBuyingAlerts)
    End Sub

    Private Sub llblOutbid_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblOutbid.LinkClicked
        ShowForm(My.Forms.frmBuyingAlerts)
    End Sub

    Private Sub llblWon_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWon.LinkClicked
        ShowForm(My.Forms.frmGetMyeBayBuying)
    End Sub

    Private Sub llblDidNotWin_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblDidNotWin.LinkClicked
        ShowForm(My.Forms.frmGetMyeBayBuying)
    End Sub

    Private Sub llblWaitingFeedback_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWaitingFeedback.LinkClicked
        ' This works in two steps. The first click replaces the placeholder with the count, and
        ' later clicks open frmFeedback in buying mode. It opens with Show, not ShowDialog, so
        ' each click adds another window and this handler does not dispose it.
        If (llblWaitingFeedback.Text = "......") Then
            Dim Feedback As cFeedback = New cFeedback
            Feedback.context = Me.Context
            Dim CountItemsAwaitingMyBuyingFeedback As Integer = 0
            CountItemsAwaitingMyBuyingFeedback = Feedback.GetNumberItemsAwaitingFeedbackBuying()
            llblWaitingFeedback.Text = CountItemsAwaitingMyBuyingFeedback.ToString & " Items"
        Else
            Dim MyForm As frmFeedback
            MyForm = New frmFeedback()
            MyForm.Context = Me.Context
            MyForm.BuyingOrSelling = frmFeedback.BuyingOrSellingEnum.Buying
            MyForm.Show()
        End If
    End Sub


End Class
