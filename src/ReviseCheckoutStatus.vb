' Revises one eBay transaction's checkout status and payment method through a
' ReviseCheckoutStatusCall built from Context, which must be set first; any exception is caught
' and discarded, so callers get no failure signal.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call

Public Class ReviseCheckoutStatus
    Public Context As ApiContext

    Public Sub ReviseCheckoutStatus(ByVal itemid As String, ByVal TransactionID As String, ByVal CheckoutStatus As CompleteStatusCodeType, ByVal PaymentMethod As BuyerPaymentMethodCodeType)
        Dim apicall As New ReviseCheckoutStatusCall(Context)
        Try
            apicall.PaymentMethodUsed = PaymentMethod
            apicall.ReviseCheckoutStatus(itemid, TransactionID, CheckoutStatus)
        Catch ex As Exception

        End Try


    End Sub
End Class
