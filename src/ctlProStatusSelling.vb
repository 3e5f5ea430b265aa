Imports eBay.Service.Core.Sdk
''' <summary>
''' The seller's status panel of the Pro screens, the same panel as ctlStatusSelling. Where that one
''' opens a form, this one raises ShowEntity with the view to show, and hands it to
''' cEntities.ChangeEntity, which the main window follows.
''' </summary>
Public Class ctlProStatusSelling

    ''' <summary>
    ''' Must be set before RefreshStatus or the feedback link is used.
    ''' </summary>
    Public Context As ApiContext

    Public Event ShowEntity(ByVal entity As cEntities.SellingEntityType)

    ''' <summary>
    ''' Labels are set one after another with no error handling, as in ctlStatusSelling.
    ''' </summary>
    Public Sub RefreshStatus()
        Dim sellingcalls As New cSellingCalls(-31)

        llblWaitingCheckout.Text = sellingcalls.GetSoldAwaitingCheckoutCount.ToString() & " Items"
        llblBuyerRequestsTotal.Text = sellingcalls.GetSoldRequestingTotalCount.ToString() & " Items"
        llblWaitingPayment.Text = sellingcalls.GetSoldAwaitingPaymentCount.ToString() & " Items"
        llblNeedToPost.Text = sellingcalls.GetSoldAwaitingShippingCount.ToString() & " Items"
        llblSelling.Text = sellingcalls.GetCurrentlySellingCount.ToString() & " Items"
        llblSold.Text = sellingcalls.GetSoldItemsCount.ToString() & " Items"
        llblUnsold.Text = sellingcalls.GetUnSoldItemsCount.ToString() & " Items"

        llblFeedbackRequired.Text = "......"
    End Sub

    Private Sub ChangeEntity(ByVal entity As cEntities.SellingEntityType)
        RaiseEvent ShowEntity(entity)
        cEntities.ChangeEntity(entity)
    End Sub

    Private Sub llblFeedbackRequired_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblFeedbackRequired.LinkClicked
        ' "......" marks the count as not yet loaded: the first click fetches it, later clicks show
        ' the feedback view.
        If llblFeedbackRequired.Text = "......" Then
            Dim objFeedback As New cFeedback
            objFeedback.context = Context
            llblFeedbackRequired.Text = objFeedback.GetNumberItemsAwaitingFeedbackSelling().ToString() & " Items"
        Else
            ChangeEntity(cEntities.SellingEntityType.Feedback)
        End If
    End Sub

    Private Sub llblWaitingCheckout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWaitingCheckout.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.AwaitingCheckout)
    End Sub

    Private Sub llblBuyerRequestsTotal_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblBuyerRequestsTotal.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.SoldItems)
    End Sub

    Private Sub llblWaitingPayment_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblWaitingPayment.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.AwaitingPayment)
    End Sub

    Private Sub llblNeedToPost_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblNeedToPost.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.AwaitingShipping)
    End Sub

    Private Sub llblSelling_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSelling.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.Selling)
    End Sub

    Private Sub llblSold_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblSold.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.SoldItems)
    End Sub

    Private Sub llblUnsold_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llblUnsold.LinkClicked
        ChangeEntity(cEntities.SellingEntityType.Unsold)
    End Sub

End Class
