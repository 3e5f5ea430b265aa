Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call

''' <summary>
''' Context must hold an ApiContext before either method is called.
''' </summary>
Public Class cPlaceOffer
    ''' <summary>
    ''' Both methods pass this context to a new PlaceOfferCall, so changing it affects every later
    ''' call.
    ''' </summary>
    Public Context As ApiContext

    ''' <summary>
    ''' Bids up to MaxBid. Returns True unless the SDK call throws. The exception and the returned
    ''' selling status are not passed back.
    ''' </summary>
    Public Function PlaceOffer(ByVal itemid As String, ByVal MaxBid As AmountType, ByVal Quantity As Integer) As Boolean
        Dim AuctionApiInstance As PlaceOfferCall
        Dim offer As OfferType
        Dim auction As SellingStatusType
        Dim result As Boolean
        result = True

        ' A new call object is built on each call, so no request state carries over between bids.
        AuctionApiInstance = New PlaceOfferCall(Context)
        offer = New OfferType()
        offer.MaxBid = New AmountType()
        offer.MaxBid = MaxBid
        ' The Bid action makes this a bid of up to MaxBid; PlaceOfferBuyNow differs only in its
        ' action code.
        offer.Action = BidActionCodeType.Bid
        offer.Quantity = 1
        ' Catching System.Exception turns every failure into the same False, so callers cannot
        ' tell one cause from another.
        Try
            auction = AuctionApiInstance.PlaceOffer(offer, itemid)
        Catch ex As System.Exception
            result = False
        End Try

        Return result

    End Function
    '**************************************************************************
    Public Function PlaceOfferBuyNow(ByVal itemid As String, ByVal MaxBid As AmountType, ByVal Quantity As Integer) As Boolean
        Dim AuctionApiInstance As PlaceOfferCall
        Dim offer As OfferType
        Dim auction As SellingStatusType
        Dim result As Boolean
        result = True

        AuctionApiInstance = New PlaceOfferCall(Context)
        offer = New OfferType()
        offer.MaxBid = New AmountType()
        offer.MaxBid = MaxBid
        ' The Purchase action asks to buy the item outright instead of bidding, while MaxBid is
        ' still sent.
        offer.Action = BidActionCodeType.Purchase
        offer.Quantity = 1
        Try
            auction = AuctionApiInstance.PlaceOffer(offer, itemid)
        Catch ex As System.Exception
            result = False
        End Try

        ' True only means PlaceOffer returned without throwing; the selling status it returned is
        ' never examined.
        Return result

    End Function
    '**************************************************************************

End Class
