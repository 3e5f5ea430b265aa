''' <summary>
''' Reads one listing from the local items table and formats it for display, with prices as currency
''' text built from mSiteInfo.CurrencyString and time left from GetTimeDiff.
''' </summary>
Public Class cGetItemDetails
    Public Structure BidderInfoType
        Dim UserName As String
        Dim FeedbackTotal As Integer
        Dim PositiveFeedback As Integer
        Dim NegativeFeedback As Integer
        Dim NeutralFeedback As Integer
    End Structure
    Public Structure ItemDetailsType
        Dim ItemId As String
        Dim Title As String
        Dim SubTitle As String
        Dim EndTime As DateTime
        Dim TimeLeft As String
        Dim BuyItNowItem As Boolean
        Dim BuyItNowPrice As String
        Dim CurrentPrice As String
        Dim Bids As Integer
        Dim AuctionType As String
        Dim HighBidder As BidderInfoType
        Dim Shipping As String
    End Structure
    ''' <summary>
    ''' Returns a default ItemDetailsType, with all strings Nothing, when no row matches the item
    ''' ID; the recordset is closed in Finally whether the field reads succeed or throw.
    ''' </summary>
    Shared Function GetItemDetails(ByVal itemid As String) As ItemDetailsType
        Dim rs As New ADODB.Recordset
        Dim ItemDetails As ItemDetailsType

        ItemDetails = Nothing
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim tmpsql As String = "Select * from items where ItemID='" & Replace(itemid, "'", "''") & "'"
        rs.Open(tmpsql)
        Try
        If rs.EOF = False Then
            ItemDetails.Title = rs.Fields("Title").Value
            If rs.Fields("SubTitle").Value Is DBNull.Value = False Then ItemDetails.SubTitle = rs.Fields("SubTitle").Value Else ItemDetails.SubTitle = ""
            ItemDetails.CurrentPrice = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(rs.Fields("CurrentPrice").Value, "0.00")
            ' Bid counts of zero or below are stored as 0.
            If rs.Fields("BidCount").Value > 0 Then ItemDetails.Bids = rs.Fields("BidCount").Value Else ItemDetails.Bids = 0
            ItemDetails.TimeLeft = GetTimeDiff(rs.Fields("EndTime").Value)
            ItemDetails.EndTime = rs.Fields("EndTime").Value
            Dim tmpstr As String = rs.Fields("ListingType").Value
            ItemDetails.AuctionType = tmpstr
            ' Any ListingType containing "FixedPrice" counts as a Buy It Now item.
            ItemDetails.BuyItNowItem = InStr(tmpstr, "FixedPrice") > 0
            Dim tmpBuyItNowPrice As Single = rs.Fields("BuyItNowPrice").Value
            ' Fixed-price items show the current price as their Buy It Now price. Auctions show
            ' the stored Buy It Now price only while they have no bids and it is above zero; for
            ' example, 0 bids and 25 give the currency text followed by "25.00". Otherwise
            ' BuyItNowPrice stays Nothing.
            If ItemDetails.BuyItNowItem = True Then
                ItemDetails.BuyItNowPrice = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(rs.Fields("CurrentPrice").Value, "0.00")
            ElseIf ItemDetails.Bids = 0 And tmpBuyItNowPrice > 0 Then
                ItemDetails.BuyItNowPrice = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(tmpBuyItNowPrice, "0.00")
            End If
            ' A shipping cost of zero or less is shown as the placeholder "--.--".
            If rs.Fields("ShippingCost").Value > 0 Then
                ItemDetails.Shipping = mSiteInfo.CurrencyString(rs.Fields("CurrencyId").Value) & Format(rs.Fields("ShippingCost").Value, "0.00")
            Else
                ItemDetails.Shipping = "--.--"
            End If
        End If
        Finally
            rs.Close()
        End Try
        Return ItemDetails
    End Function
End Class
