''' <summary>
''' Wraps the SDK's AddSecondChanceItemCall in four overloads, each building a fresh call object
''' from the shared Context field, which must be set first, and passing its arguments on. Every
''' overload catches all exceptions. The first returns the call's string result, or Nothing if it
''' throws. The other three return True once the call returns and False if it throws, and discard
''' any result.
''' </summary>
Public Class cAddSecondChanceOffer
    Public Context As eBay.Service.Core.Sdk.ApiContext

    ''' <summary>
    ''' This is the only overload that passes SellerMessage and hands back the call's result.
    ''' </summary>
    Public Function AddSecondChanceItem(ByVal RecipientBidderUserId As String, ByVal BuyItNowPrice As eBay.Service.Core.Soap.AmountType, _
                            ByVal Duration As eBay.Service.Core.Soap.SecondChanceOfferDurationCodeType, ByVal ItemId As String, ByVal SellerMessage As String) As String
        Try
            Dim apiCall As New eBay.Service.Call.AddSecondChanceItemCall(Context)
            Return apiCall.AddSecondChanceItem(RecipientBidderUserId, BuyItNowPrice, Duration, ItemId, SellerMessage)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function AddSecondChanceItem(ByVal RecipientBidderUserId As String, ByVal BuyItNowPrice As eBay.Service.Core.Soap.AmountType, _
                              ByVal Duration As eBay.Service.Core.Soap.SecondChanceOfferDurationCodeType, ByVal ItemId As String, ByVal CopyEmailToSender As Boolean) As Boolean
        Try
            Dim apiCall As New eBay.Service.Call.AddSecondChanceItemCall(Context)
            ' CopyEmailToSender goes third here, ahead of Duration, which is not the order of this
            ' method's parameters.
            apiCall.AddSecondChanceItem(RecipientBidderUserId, BuyItNowPrice, CopyEmailToSender, Duration, ItemId)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function AddSecondChanceItem(ByVal RecipientBidderUserId As String, ByVal ListingDuration As String, ByVal ItemId As String) As Boolean
        Try
            Dim apiCall As New eBay.Service.Call.AddSecondChanceItemCall(Context)
            ' ItemId is passed first and RecipientBidderUserId last, the reverse of this method's
            ' parameter order.
            apiCall.AddSecondChanceItem(ItemId, ListingDuration, RecipientBidderUserId)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function AddSecondChanceItem(ByVal RecipientBidderUserId As String, ByVal Item As eBay.Service.Core.Soap.ItemType) As Boolean
        Try
            Dim apiCall As New eBay.Service.Call.AddSecondChanceItemCall(Context)
            apiCall.AddSecondChanceItem(Item, RecipientBidderUserId)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


End Class
