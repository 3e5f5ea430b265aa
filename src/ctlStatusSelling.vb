' A user control that shows counts of the seller's sales activity as link labels and opens a
' matching form when a label is clicked. RefreshStatus fills every count label from one
' cSellingCalls object and resets the feedback label to a placeholder. The feedback count is
' fetched only when the refresh button or that placeholder link is clicked. Context must be set
' first, because it is passed to the feedback object and to every form opened here.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Public Class ctlStatusSelling

    ''' <summary>
    ''' Shared ApiContext handed to cFeedback and to each form this control opens. The host assigns
    ''' it; nothing in this class sets it.
    ''' </summary>
    Public Context As ApiContext

    Public Sub RefreshStatus()
        Dim objSellerTran As New GetSellerTransactions
        objSellerTran.Context = Context

        Dim sellingcalls As cSellingCalls
        ' Built with -31 and not given Context here. Each Get...Count below is read once and shown
        ' as "N Items", so a count of 3 displays "3 Items".
        sellingcalls = New cSellingCalls(-31)

        Dim count As Integer = 0
        count = sellingcalls.GetSoldAwaitingCheckoutCount
        llblWaitingCheckout.Text = count.ToString() & " Items"

        Dim BuyerRequestsTotalCount As Integer = 0
        BuyerRequestsTotalCount = sellingcalls.GetSoldRequestingTotalCount
        llblBuyerRequestsTotal.Text = BuyerRequestsTotalCount.ToString() & " Items"

        Dim SoldWaitPmtCount As Integer = 0
        SoldWaitPmtCount = sellingcalls.GetSoldAwaitingPaymentCount
        llblWaitingPayment.Text = SoldWaitPmtCount.ToString() & " Items"

        Dim SoldWaitShpmntCount As Integer = 0
        SoldWaitShpmntCount = sellingcalls.GetSoldAwaitingShippingCount
        llblNeedToPost.Text = SoldWaitShpmntCount.ToString() & " Items"

        Dim curSellingCount As Integer = 0
        curSellingCount = sellingcalls.GetCurrentlySellingCount
        llblSelling.Text = curSellingCount.ToString() & " Items"

        Dim soldCount As Integer = 0
        soldCount = sellingcalls.GetSoldItemsCount
        llblSold.Text = soldCount.ToString() & " Items"

        Dim UnsoldCount As Integer = 0
        UnsoldCount = sellingcalls.GetUnSoldItemsCount
        llblUnsold.Text = UnsoldCount.ToString() & " Items"

        ' "......" marks the feedback count as not yet loaded. llblFeedbackRequired_LinkClicked
        ' tests for this exact string, so both places must change together.
        llblFeedbackRequired.Text = "......"
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click

        ' Only the feedback label is updated here. The other counts change only when RefreshStatus
        ' is called.
        Dim objFeedback As New cFeedback
        objFeedback.context = Context
        Dim count As Integer = 0
        count = objFeedback.GetNumberItemsAwaitingFeedbackSelling()
        llblFeedbackRequired.Text = count.ToString() & " Items"

    End Sub

    Private Sub llblFeedbackRequired_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblFeedbackRequired.LinkClicked

        ' The first click on the placeholder just loads the count. Once the label holds any count,
        ' even "0 Items", later clicks open the feedback form in Selling mode.
        If llblFeedbackRequired.Text = "......" Then
            Dim objFeedback As New cFeedback
            objFeedback.context = Context
            Dim count As Integer = 0
            count = objFeedback.GetNumberItemsAwaitingFeedbackSelling()
            llblFeedbackRequired.Text = count.ToString() & " Items"
        Else
            Dim frmFeedback As frmFeedback
            frmFeedback = New frmFeedback
            frmFeedback.Context = Context
            frmFeedback.BuyingOrSelling = DalriRa.frmFeedback.BuyingOrSellingEnum.Selling
            ' Show is modeless, so this form stays open beside the caller and is not disposed
            ' here, unlike the dialogs in ShowForm.
            frmFeedback.Show()
        End If


    End Sub

    Private Sub llblWaitingCheckout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWaitingCheckout.LinkClicked
        ' The checkout, buyer-request, payment, posting and sold labels all lead to the same
        ' sold-items form.
        ShowForm(frmSoldItems)
    End Sub

    ''' <summary>
    ''' The argument serves only as a key. It is compared by reference with each class's default
    ''' form instance, and a fresh instance is then created, shown modally and disposed once it
    ''' closes. A form matching none of the three does nothing.
    ''' </summary>
    Private Sub ShowForm(ByVal frm As Form)

        If frm Is frmSoldItems Then
            Dim frmCurrent As frmSoldItems = New frmSoldItems
            frmCurrent.context = Context
            frmCurrent.ShowDialog()
            frmCurrent.Dispose()
        End If

        If frm Is FormGetSellerList Then
            Dim frmCurrent As FormGetSellerList = New FormGetSellerList
            frmCurrent.Context = Context
            frmCurrent.ShowDialog()
            frmCurrent.Dispose()
        End If

        If frm Is frmUnsoldItems Then
            Dim frmCurrent As frmUnsoldItems = New frmUnsoldItems
            frmCurrent.Context = Context
            frmCurrent.ShowDialog()
            frmCurrent.Dispose()
        End If

    End Sub

    Private Sub llblBuyerRequestsTotal_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblBuyerRequestsTotal.LinkClicked
        ShowForm(frmSoldItems)
    End Sub

    Private Sub llblWaitingPayment_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWaitingPayment.LinkClicked
        ShowForm(frmSoldItems)
    End Sub

    Private Sub llblNeedToPost_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblNeedToPost.LinkClicked
        ShowForm(frmSoldItems)
    End Sub


    Private Sub llblSelling_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSelling.LinkClicked
        ShowForm(FormGetSellerList)
    End Sub

    Private Sub llblSold_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSold.LinkClicked
        ShowForm(frmSoldItems)

    End Sub

    Private Sub llblUnsold_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUnsold.LinkClicked
        ShowForm(frmUnsoldItems)
    End Sub

    ''' <summary>
    ''' Nothing loads on Load, so the labels keep their designer text until the host calls
    ''' RefreshStatus.
    ''' </summary>
    Private Sub ctlStatusSelling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
