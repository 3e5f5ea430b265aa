''' <summary>
''' Pulls the current user's active, sold and unsold lists from the GetMyeBaySelling call and
''' mirrors them into the local Listings, Orders, OrderList, Winners, eBayUsers and UnsoldItems
''' tables. GetSelling is the entry point. It fetches all three lists through ReturnMyeBaySelling
''' and hands each non-empty list to its writer. It then follows sold orders with full order and
''' seller-transaction lookups, and fetches the remaining unsold pages recursively. Every writer
''' uses the same cDatabase sequence of UpdateInit, a run of UpdateAdd field pairs, and
''' UpdateOrCreateWrite with a where clause whose string values pass through SqlQuote. The
''' SellingCallFailed field carries the outcome of the last fetch to GetSelling, which uses it to
''' tell a failed call from an empty active list.
''' </summary>
Public Class cSellingStatus
    ''' <summary>
    ''' API context used by every eBay call object created in this class and copied to the
    ''' GetSellerTransactions and cGetAllBidders helpers; the order lookup in GetSelling uses
    ''' cContext.Context instead.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' True only when the most recent ReturnMyeBaySelling call threw; it is reset to False at the
    ''' start of each call.
    ''' </summary>
    Private SellingCallFailed As Boolean

    ''' <summary>
    ''' The Object parameter fits the TimerCallback and WaitCallback signatures and is only passed
    ''' on to GetSellerTransWriteDB; GetSellingRunning and the timer interval are shared state set
    ''' around the whole pass.
    ''' </summary>
    Public Sub GetSelling(ByVal state As Object)
        GetSellingRunning = True
        Dim SellingReturn As SellingReturnType
        ' On failure this gets Nothing, which for the structure means all three lists are Nothing,
        ' so every write block below is skipped.
        SellingReturn = ReturnMyeBaySelling()
        ' If no active list came back and the call succeeded, every listing of the current user is
        ' flagged inactive in one statement.
        If Not SellingReturn.Selling Is Nothing Then
            WriteSellingToDB(SellingReturn)
        ElseIf Not SellingCallFailed Then
            cnn.Execute("Update Listings set inactive=true where UserId=" & CurrentUserID)
        End If

        ' Orders in the sold list are written once here from the list's own data and again below
        ' from the full order data, with the same keys both times.
        If Not SellingReturn.Sold Is Nothing Then
            Dim OrderArray As eBay.Service.Core.Soap.StringCollection
            ' Loose transactions go to Winners and whole orders to Orders; the returned collection
            ' holds only the order ids.
            OrderArray = WriteSoldToDB(SellingReturn)
            ' Any sold entry triggers the seller-transactions pass, while the order lookup also
            ' needs at least one order id.
            If SellingReturn.Sold.OrderTransactionArray.Count > 0 Then
                Dim GetSellerTransactionsObj As New GetSellerTransactions
                GetSellerTransactionsObj.Context = Me.Context
                GetSellerTransactionsObj.GetSellerTransWriteDB(state)
                If OrderArray.Count > 0 Then
                    Dim GetOrderTransactionsObj As New cGetOrderTransactions
                    GetOrderTransactionsObj.Context = cContext.Context
                    Dim OrderArrayReturn As eBay.Service.Core.Soap.OrderTypeCollection
                    OrderArrayReturn = GetOrderTransactionsObj.GetOrderTransactions(OrderArray)
                    Dim AOrder As eBay.Service.Core.Soap.OrderType, RecsAff As Integer
                    Dim ATransaction As eBay.Service.Core.Soap.TransactionType
                    For Each AOrder In OrderArrayReturn
                        ' Each order is rewritten with full detail, then each of its transactions
                        ' goes to Winners with the order's id and buyer; RecsAff is simply
                        ' overwritten each time.
                        RecsAff = WriteOrderIntoDB(AOrder)
                        For Each ATransaction In AOrder.TransactionArray
                            ' The order's CreatedTime is only a fallback: WriteTransactionIntoDB
                            ' prefers the transaction's own CreatedDate, and local Now stands in
                            ' when neither is given.
                            If AOrder.CreatedTimeSpecified Then RecsAff = WriteTransactionIntoDB(ATransaction, AOrder.OrderID, AOrder.BuyerUserID, AOrder.CreatedTime) Else RecsAff = WriteTransactionIntoDB(ATransaction, AOrder.OrderID, AOrder.BuyerUserID, Now)

                        Next
                    Next
                End If
            End If
        End If

        If Not SellingReturn.Unsold Is Nothing Then
            WriteDBUnsoldList(SellingReturn.Unsold)
            ' Page 1 of the unsold list came with the combined call, so fetching starts at page 2;
            ' with TotalNumberOfPages = 3, pages 2 and 3 are fetched and page 3 stops the
            ' recursion because 3 > 3 is false.
            Dim PageNum As Integer = 1
            If SellingReturn.Unsold.PaginationResult.TotalNumberOfPagesSpecified AndAlso SellingReturn.Unsold.PaginationResult.TotalNumberOfPages > PageNum Then
                GetMyeBayUnsoldWriteDB(PageNum + 1)
            End If
        End If

        ' These run even when the fetch failed, so the last-update stamp and time move on either
        ' way.
        GetSellingRunning = False
        SetLastUpdate("GetSellerList")
        GetSellingLastTime = Now

        ' A missing active list, whether it came back empty or the call failed, selects
        ' TimerNoSelling; otherwise TimerIsSelling.
        If SellingReturn.Selling Is Nothing Then
            GetSellingRunning = False
            TimerSelling = TimerNoSelling
        Else
            TimerSelling = TimerIsSelling
        End If

    End Sub

    ''' <summary>
    ''' Writes one UnsoldItems row per item, keyed by ItemId, storing Quantity as OriginalQuantity
    ''' and QuantityAvailable as QuantityRemaining; Nothing entries are skipped and a Nothing list
    ''' writes nothing.
    ''' </summary>
    Private Sub WriteDBUnsoldList(ByVal UnsoldList As eBay.Service.Core.Soap.PaginatedItemArrayType)
        If Not UnsoldList Is Nothing Then
            Dim Database As New cDatabase, AddPtr As Integer, ReturnStr As String, RecsAffected As Integer

            For AddPtr = 0 To UnsoldList.ItemArray.Count - 1
                If Not UnsoldList.ItemArray.Item(AddPtr) Is Nothing Then
                    Database.UpdateInit()
                    Database.UpdateAdd("ItemId", UnsoldList.ItemArray.Item(AddPtr).ItemID)
                    Database.UpdateAdd("OriginalQuantity", UnsoldList.ItemArray.Item(AddPtr).Quantity)
                    Database.UpdateAdd("QuantityRemaining", UnsoldList.ItemArray.Item(AddPtr).QuantityAvailable)
                    RecsAffected = Database.UpdateOrCreateWrite("UnsoldItems", "ItemId='" & SqlQuote(UnsoldList.ItemArray.Item(AddPtr).ItemID) & "'").RecordsAffected
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fetches one page of the unsold list alone, with the same 28-day window as the combined call,
    ''' writes it, and calls itself for the next page while TotalNumberOfPages exceeds the current
    ''' page. An exception is swallowed, which ends the paging at that page with the earlier pages
    ''' already written.
    ''' </summary>
    Private Sub GetMyeBayUnsoldWriteDB(Optional ByVal PageNum As Integer = 1)
        Dim apiCall As New eBay.Service.Call.GetMyeBaySellingCall(Context)
        apiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
        apiCall.UnsoldList = New eBay.Service.Core.Soap.ItemListCustomizationType
        apiCall.UnsoldList.DurationInDays = 28
        apiCall.UnsoldList.Pagination = New eBay.Service.Core.Soap.PaginationType
        apiCall.UnsoldList.Pagination.PageNumber = PageNum
        'Pagination

        Dim paginatedOrderTransactionArrayType As eBay.Service.Core.Soap.PaginatedOrderTransactionArrayType = Nothing

        Try
            apiCall.GetMyeBaySelling()
            Dim UnsoldList As eBay.Service.Core.Soap.PaginatedItemArrayType = Nothing

            UnsoldList = apiCall.UnsoldListReturn
            paginatedOrderTransactionArrayType = apiCall.SoldListReturn

            WriteDBUnsoldList(UnsoldList)
            If apiCall.UnsoldListReturn.PaginationResult.TotalNumberOfPagesSpecified AndAlso apiCall.UnsoldListReturn.PaginationResult.TotalNumberOfPages > PageNum Then
                GetMyeBayUnsoldWriteDB(PageNum + 1)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Stores one order in three parts: the buyer's shipping address in eBayUsers, the order header
    ''' in Orders keyed by OrderId, and one OrderList row per transaction keyed by order, item and
    ''' transaction ids. An item sold in the order but absent from Listings is added through
    ''' WriteItemToListings. The return value is the records-affected count of whichever write ran
    ''' last, not a total.
    ''' </summary>
    Private Function WriteOrderIntoDB(ByVal order As eBay.Service.Core.Soap.OrderType) As Integer
        Dim Database As New cDatabase, RecsAffected As Integer = 0

        With order
            ' Without a shipping address no eBayUsers row is written, but the Orders part still
            ' runs.
            If Not .ShippingAddress Is Nothing Then
                Database.UpdateInit()
                Database.UpdateAdd("UserId", CurrentUserID)
                ' In eBayUsers the ListingId column holds the order id, and the row is keyed by
                ' buyer id plus that order id.
                Database.UpdateAdd("ListingId", .OrderID)
                Database.UpdateAdd("eBayUserId", .BuyerUserID)

                With .ShippingAddress
                    If .AddressOwnerSpecified Then Database.UpdateAdd("AddressOwner", .AddressOwner.ToString)
                    If .AddressRecordTypeSpecified Then Database.UpdateAdd("AddressRecordType", .AddressRecordType.ToString)
                    Database.UpdateAdd("Name", .Name)
                    Database.UpdateAdd("Phone", .Phone)
                    If Not .Street Is Nothing Then Database.UpdateAdd("Street", .Street)
                    If Not .Street1 Is Nothing Then Database.UpdateAdd("Street1", .Street1)
                    If Not .Street2 Is Nothing Then Database.UpdateAdd("Street2", .Street2)
                    If Not .CityName Is Nothing Then Database.UpdateAdd("CityName", .CityName)
                    If Not .StateOrProvince Is Nothing Then Database.UpdateAdd("StateOrProvince", .StateOrProvince)
                    If Not .PostalCode Is Nothing Then Database.UpdateAdd("PostalCode", .PostalCode)
                    If Not .CountryName Is Nothing Then Database.UpdateAdd("CountryName", .CountryName)
                    If .CountrySpecified Then Database.UpdateAdd("Country", .Country.ToString)

                End With
                RecsAffected = Database.UpdateOrCreateWrite("eBayUsers", "eBayUserid='" & SqlQuote(.BuyerUserID) & "' AND ListingId='" & SqlQuote(.OrderID) & "'").RecordsAffected
            End If
            ' UpdateInit begins the Orders record apart from the eBayUsers record built above.
            Database.UpdateInit()
            Database.UpdateAdd("OrderId", .OrderID)
            Database.UpdateAdd("eBayUserId", .BuyerUserID)
            If .OrderStatusSpecified Then Database.UpdateAdd("OrderStatus", .OrderStatus.ToString)
            If Not .AdjustmentAmount Is Nothing Then Database.UpdateAdd("AdjustmentAmount", .AdjustmentAmount.Value)
            If Not .AmountPaid Is Nothing Then Database.UpdateAdd("AmountPaid", .AmountPaid.Value)
            If Not .AmountSaved Is Nothing Then Database.UpdateAdd("AmountSaved", .AmountSaved.Value)
            If Not .CheckoutStatus Is Nothing Then
                With .CheckoutStatus
                    If .StatusSpecified Then Database.UpdateAdd("CheckoutStatus", .Status.ToString)
                    If .eBayPaymentStatusSpecified Then Database.UpdateAdd("eBayPaymentStatus", .eBayPaymentStatus.ToString)
                    If .PaymentMethodSpecified Then Database.UpdateAdd("PaymentMethod", .PaymentMethod.ToString)
                    ' Order times and UpdateTime are all converted to UTC before storage.
                    If .LastModifiedTimeSpecified Then Database.UpdateAdd("CheckoutStatusModified", .LastModifiedTime.ToUniversalTime)
                End With
            End If
            If .CreatedTimeSpecified Then Database.UpdateAdd("CreatedTime", .CreatedTime.ToUniversalTime)
            If .CreatingUserRoleSpecified Then Database.UpdateAdd("CreatingUserRole", .CreatingUserRole.ToString)
            If Not .Subtotal Is Nothing Then Database.UpdateAdd("SubtotalPrice", .Subtotal.Value)

            If Not .Total Is Nothing Then
                Database.UpdateAdd("TotalPrice", .Total.Value)
                ' currencyID is an enum and is stored by its integer value rather than its name.
                Database.UpdateAdd("CurrencyId", CInt(.Total.currencyID))
            End If

            If Not .ShippingServiceSelected Is Nothing Then
                With .ShippingServiceSelected
                    Database.UpdateAdd("ShippingService", .ShippingService.ToString)
                    If Not .ShippingServiceCost Is Nothing Then Database.UpdateAdd("ShippingServiceCost", .ShippingServiceCost.Value)
                    If Not .ShippingInsuranceCost Is Nothing Then Database.UpdateAdd("ShippingInsuranceCost", .ShippingInsuranceCost.Value)
                    Database.UpdateAdd("ExpeditedService", .ExpeditedService)
                End With
            End If

            Database.UpdateAdd("UpdateTime", Now.ToUniversalTime)

            RecsAffected = Database.UpdateOrCreateWrite("Orders", "OrderId='" & SqlQuote(.OrderID) & "'").RecordsAffected
            Dim aTransaction As eBay.Service.Core.Soap.TransactionType
            ' TransactionArray is enumerated without a Nothing check, so each order must carry a
            ' transaction collection.
            For Each aTransaction In .TransactionArray
                Database.UpdateInit()
                Database.UpdateAdd("OrderId", .OrderID)
                Database.UpdateAdd("ItemId", aTransaction.Item.ItemID)
                Database.UpdateAdd("TransactionId", aTransaction.TransactionID)
                RecsAffected = Database.UpdateOrCreateWrite("OrderList", "OrderId='" & SqlQuote(.OrderID) & "' and ItemId='" & SqlQuote(aTransaction.Item.ItemID) & "' and TransactionId='" & SqlQuote(aTransaction.TransactionID) & "'").RecordsAffected
                ' Items already in Listings are left as they are; only missing ones get a row
                ' built from the transaction's item.
                If Not cOrders.CheckItemIsInListings(aTransaction.Item.ItemID) Then RecsAffected = WriteItemToListings(aTransaction.Item)
            Next
        End With

        Return RecsAffected

    End Function

    ''' <summary>
    ''' Writes one Winners row keyed by the item id as ListingId plus the transaction id. Empty
    ''' OrderId or eBayUserId arguments leave those columns out, which is how WriteSoldToDB calls
    ''' it. Item, Item.SellingStatus and its CurrentPrice are read without checks, so each must be
    ''' present.
    ''' </summary>
    Private Function WriteTransactionIntoDB(ByVal Trans As eBay.Service.Core.Soap.TransactionType, ByVal OrderId As String, ByVal eBayUserId As String, ByVal CreatedDate As Date) As Integer
        Dim Database As New cDatabase, RecsAffected As Integer

        With Trans
            Database.UpdateInit()
            If OrderId <> "" Then Database.UpdateAdd("OrderId", OrderId)
            Database.UpdateAdd("UserId", CurrentUserID)
            If eBayUserId <> "" Then Database.UpdateAdd("BuyerUserId", eBayUserId)
            Database.UpdateAdd("ListingId", .Item.ItemID)
            If .QuantityPurchasedSpecified Then Database.UpdateAdd("Quantity", .QuantityPurchased)
            Database.UpdateAdd("TransactionId", .TransactionID)

            ' When the transaction names its containing order, that id is added after any OrderId
            ' argument.
            If Not .ContainingOrder Is Nothing Then Database.UpdateAdd("OrderId", .ContainingOrder.OrderID)

            ' Shipped is only ever added as True here; an unshipped transaction adds no Shipped
            ' value.
            If .ShippedTimeSpecified Then
                Database.UpdateAdd("ShippedTime", .ShippedTime.ToUniversalTime)
                Database.UpdateAdd("Shipped", True)
            End If

            If Not .AmountPaid Is Nothing Then
                Database.UpdateAdd("AmountPaid", .AmountPaid.Value)
                Database.UpdateAdd("CurrencyId", CInt(.AmountPaid.currencyID))
            End If
            If Not .TotalPrice Is Nothing Then
                Database.UpdateAdd("TotalPrice", .TotalPrice.Value)
            End If

            If .BestOfferSaleSpecified Then
                Database.UpdateAdd("BestOfferSale", .BestOfferSale)
            End If
            ' From WriteSoldToDB the argument is Now, so a transaction without its own CreatedDate
            ' is stamped with the time of this sync.
            If .CreatedDateSpecified Then
                Database.UpdateAdd("CreatedDate", .CreatedDate)
            Else
                Database.UpdateAdd("CreatedDate", CreatedDate)
            End If

            Database.UpdateAdd("FinalPrice", .Item.SellingStatus.CurrentPrice.Value)

            RecsAffected = Database.UpdateOrCreateWrite("Winners", "ListingId='" & SqlQuote(.Item.ItemID) & "' AND TransactionId='" & SqlQuote(.TransactionID) & "'").RecordsAffected
        End With
        Return RecsAffected
    End Function

    ''' <summary>
    ''' Walks the sold list, where each entry holds either a single transaction or a whole order.
    ''' Transactions go to Winners with no order id or buyer and Now as the fallback date, while
    ''' orders go through WriteOrderIntoDB and their ids are collected. The returned collection lets
    ''' GetSelling fetch full details for exactly those orders, and is empty when the sold list has
    ''' only loose transactions.
    ''' </summary>
    Private Function WriteSoldToDB(ByVal Selling As SellingReturnType) As eBay.Service.Core.Soap.StringCollection
        Dim Database As New cDatabase
        Dim RecsAffected As Integer
        Dim OrderIdStrings As New eBay.Service.Core.Soap.StringCollection

        For Each item As eBay.Service.Core.Soap.OrderTransactionType In Selling.Sold.OrderTransactionArray
            ' Transaction is checked first, so an entry with both set is written as a transaction
            ' only, and an entry with neither is skipped.
            If Not item.Transaction Is Nothing Then
                RecsAffected = WriteTransactionIntoDB(item.Transaction, "", "", Now)
            ElseIf Not item.Order Is Nothing Then
                With item.Order
                    OrderIdStrings.Add(.OrderID)
                    RecsAffected = WriteOrderIntoDB(item.Order)
                End With
            End If
        Next

        Return OrderIdStrings

    End Function

    ''' <summary>
    ''' Writes the Listings row for an item seen only in a sold order, using the field mapping of
    ''' WriteSellingToDB with these differences: CurrencyId comes from StartPrice alone, Quantity is
    ''' the item's Quantity rather than QuantityAvailable, QuantitySold comes from SellingStatus,
    ''' and the OrderId flag column is not set. ListingDetails and SellingStatus are read without
    ''' checks.
    ''' </summary>
    Private Function WriteItemToListings(ByVal item As eBay.Service.Core.Soap.ItemType) As Integer
        Dim Database As New cDatabase, RecsAffected As Integer, Remainder As Integer, ReturnStr As String
        With item
            Database.UpdateInit()
            Database.UpdateAdd("ListingId", .ItemID)
            Database.UpdateAdd("UserId", CurrentUserID)
            If Not .StartPrice Is Nothing Then
                Database.UpdateAdd("StartPrice", .StartPrice.Value)
                Database.UpdateAdd("CurrencyId", CInt(.StartPrice.currencyID))
            End If
            If Not .ReservePrice Is Nothing Then Database.UpdateAdd("ReservePrice", .ReservePrice.Value)
            If Not .BuyItNowPrice Is Nothing Then Database.UpdateAdd("BuyItNowPrice", .BuyItNowPrice.Value)
            If Not .ListingDuration Is Nothing Then Database.UpdateAdd("Duration", ListItem.ConvertDurationTypeToExternal(.ListingDuration.ToString))
            If Not .Charity Is Nothing Then
                Database.UpdateAdd("DonateToCharity", .Charity.CharityListing)
                Database.UpdateAdd("DonateToCharityName", .Charity.CharityName)
                Database.UpdateAdd("DonateCharityPercentage", .Charity.DonationPercent)
            End If
            If .PrivateListingSpecified Then Database.UpdateAdd("PrivateListing", .PrivateListing)
            If .ListingDetails.StartTimeSpecified Then Database.UpdateAdd("ListingTime", .ListingDetails.StartTime)
            If .ListingDetails.EndTimeSpecified Then Database.UpdateAdd("EndTime", .ListingDetails.EndTime)
            Database.UpdateAdd("Quantity", .Quantity)
            If .SellingStatus.QuantitySoldSpecified Then Database.UpdateAdd("QuantitySold", .SellingStatus.QuantitySold)
            Database.UpdateAdd("Title", .Title)
            If Not .SubTitle Is Nothing Then Database.UpdateAdd("SubTitle", .SubTitle)
            Database.UpdateAdd("CurrentPrice", .SellingStatus.CurrentPrice.Value)
            If .BestOfferEnabledSpecified Then Database.UpdateAdd("BestOfferEnabled", .BestOfferEnabled)
            If .WatchCountSpecified Then Database.UpdateAdd("WatchCount", .WatchCount)
            If .TotalQuestionCountSpecified Then Database.UpdateAdd("TotalQuestionCount", .TotalQuestionCount)
            If .QuestionCountSpecified Then Database.UpdateAdd("MessageCount", .QuestionCount)
            If .NewLeadCountSpecified Then Database.UpdateAdd("NewLeadCount", .NewLeadCount)
            If .SellingStatus.ReserveMetSpecified Then Database.UpdateAdd("ReserveMet", .SellingStatus.ReserveMet)
            Database.UpdateAdd("UpdateTime", Now.ToUniversalTime)
            If Not .ListingDetails.RelistedItemID Is Nothing Then Database.UpdateAdd("RelistItemParentId", .ListingDetails.RelistedItemID)
            If Not .ListingDetails.SecondChanceOriginalItemID Is Nothing Then Database.UpdateAdd("SecondChanceOriginalItemId", .ListingDetails.SecondChanceOriginalItemID)
            If .ListingTypeSpecified Then Database.UpdateAdd("ListingType", .ListingType.ToString)
            If .LeadCountSpecified Then Database.UpdateAdd("LeadCount", .LeadCount)
            If .SellingStatus.BidCountSpecified Then Database.UpdateAdd("BidCount", .SellingStatus.BidCount)
            ' TimeLeft is stored in minutes, and 99999 is stored when the item has no TimeLeft
            ' value.
            If Not .TimeLeft Is Nothing Then
                ReturnStr = ConvertTimeStr(.TimeLeft)
                Remainder = ConvertTimeStrToMins(.TimeLeft)
                Database.UpdateAdd("TimeLeft", Remainder)
            Else
                Database.UpdateAdd("TimeLeft", 99999)
            End If
            ' A row written here is always marked active, whatever the item's actual state.
            Database.UpdateAdd("Inactive", False)
            RecsAffected = Database.UpdateOrCreateWrite("Listings", "ListingId='" & SqlQuote(.ItemID) & "'").RecordsAffected
        End With
        Return RecsAffected
    End Function

    ''' <summary>
    ''' Refreshes Listings from the active list by marking and sweeping on the OrderId column. Every
    ''' listing of the user is first flagged 'true', each active item is rewritten with 'false', and
    ''' Inactive is then set from the flag. An empty ItemArray leaves every row flagged 'true' but
    ''' runs neither Inactive update, so no Inactive value changes.
    ''' </summary>
    Private Sub WriteSellingToDB(ByVal Selling As cSellingStatus.SellingReturnType)
        Dim Database As New cDatabase
        Dim RecsAffected As Integer
        ' This flag must be set before the loop so that listings missing from the active list keep
        ' 'true' and are swept to inactive below.
        cnn.Execute("Update Listings set OrderId='true' where UserId=" & CurrentUserID, RecsAffected, -1)
        For Each Item As eBay.Service.Core.Soap.ItemType In Selling.Selling.ItemArray
            Dim StoredMsgCount As Integer = 0
            StoredMsgCount = Database.GetDBValue("Listings", "MessageCount", "ListingId='" & SqlQuote(Item.ItemID) & "'")
            Dim BidCount As Integer = 0
            Dim NewMsgCount As Integer = 0
            Dim WatchCount As Integer = 0
            With Item
                Database.UpdateInit()
                Database.UpdateAdd("ListingId", .ItemID)
                Database.UpdateAdd("UserId", CurrentUserID)
                Dim CurrencyId As Integer = 0
                If Not .StartPrice Is Nothing Then
                    Database.UpdateAdd("StartPrice", .StartPrice.Value)
                    ' BuyItNowPrice's currency below overrides StartPrice's, and with neither
                    ' price CurrencyId is stored as 0.
                    CurrencyId = .StartPrice.currencyID
                End If
                If Not .ReservePrice Is Nothing Then Database.UpdateAdd("ReservePrice", .ReservePrice.Value)
                If Not .BuyItNowPrice Is Nothing Then
                    Database.UpdateAdd("BuyItNowPrice", .BuyItNowPrice.Value)
                    CurrencyId = .BuyItNowPrice.currencyID
                End If
                Database.UpdateAdd("CurrencyId", CurrencyId)
                If Not .ListingDuration Is Nothing Then Database.UpdateAdd("Duration", ListItem.ConvertDurationTypeToExternal(.ListingDuration.ToString))
                If Not .Charity Is Nothing Then
                    Database.UpdateAdd("DonateToCharity", .Charity.CharityListing)
                    Database.UpdateAdd("DonateToCharityName", .Charity.CharityName)
                    Database.UpdateAdd("DonateCharityPercentage", .Charity.DonationPercent)
                End If
                If .PrivateListingSpecified Then Database.UpdateAdd("PrivateListing", .PrivateListing)
                If .ListingDetails.StartTimeSpecified Then Database.UpdateAdd("ListingTime", .ListingDetails.StartTime)
                If .ListingDetails.EndTimeSpecified Then Database.UpdateAdd("EndTime", .ListingDetails.EndTime)
                Database.UpdateAdd("Quantity", .QuantityAvailable)
                ' Quantity 10 with QuantityAvailable 7 stores Quantity 7 and QuantitySold 3; when
                ' nothing has sold, QuantitySold is not written.
                If .QuantityAvailable < .Quantity Then Database.UpdateAdd("QuantitySold", .Quantity - .QuantityAvailable)
                Database.UpdateAdd("Title", .Title)
                If Not .SubTitle Is Nothing Then Database.UpdateAdd("SubTitle", .SubTitle)
                Database.UpdateAdd("CurrentPrice", .SellingStatus.CurrentPrice.Value)
                If .BestOfferEnabledSpecified Then Database.UpdateAdd("BestOfferEnabled", .BestOfferEnabled)
                If .WatchCountSpecified Then
                    Database.UpdateAdd("WatchCount", .WatchCount)
                    WatchCount = .WatchCount
                End If
                If .TotalQuestionCountSpecified Then Database.UpdateAdd("TotalQuestionCount", .TotalQuestionCount)
                ' MessageCount and the alert's message count take QuestionCount whether or not it
                ' was specified.
                Database.UpdateAdd("MessageCount", .QuestionCount)
                NewMsgCount = .QuestionCount
                If .NewLeadCountSpecified Then Database.UpdateAdd("NewLeadCount", .NewLeadCount)
                If .SellingStatus.ReserveMetSpecified Then Database.UpdateAdd("ReserveMet", .SellingStatus.ReserveMet)
                Database.UpdateAdd("UpdateTime", Now.ToUniversalTime)
                If Not .ListingDetails.RelistedItemID Is Nothing Then Database.UpdateAdd("RelistItemParentId", .ListingDetails.RelistedItemID)
                If Not .ListingDetails.SecondChanceOriginalItemID Is Nothing Then Database.UpdateAdd("SecondChanceOriginalItemId", .ListingDetails.SecondChanceOriginalItemID)
                If .ListingTypeSpecified Then Database.UpdateAdd("ListingType", .ListingType.ToString)
                If .LeadCountSpecified Then Database.UpdateAdd("LeadCount", .LeadCount)
                If .SellingStatus.BidCountSpecified Then
                    Database.UpdateAdd("BidCount", .SellingStatus.BidCount)
                    BidCount = .SellingStatus.BidCount
                End If
                Dim ReturnStr As String, Remainder As Integer
                If Not .TimeLeft Is Nothing Then
                    ReturnStr = ConvertTimeStr(.TimeLeft)
                    Remainder = ConvertTimeStrToMins(.TimeLeft)
                    Database.UpdateAdd("TimeLeft", Remainder)
                Else
                    Database.UpdateAdd("TimeLeft", 99999)
                End If

                ' Resets the mark for this item so the sweep below treats it as active.
                Database.UpdateAdd("OrderId", "false")

                ' The alert check runs before the row is written, and gets 0 for bid or watch
                ' counts that were not specified.
                Alert.CheckLogSellingAlert(Item.ItemID, BidCount, NewMsgCount, WatchCount)
                RecsAffected = Database.UpdateOrCreateWrite("Listings", "ListingId='" & SqlQuote(.ItemID) & "'").RecordsAffected
                If RecsAffected <> 1 Then
                End If
                ' Bidders are fetched only for items that already have a high bidder.
                If Not .SellingStatus.HighBidder Is Nothing Then
                    Dim GAllBidders As New cGetAllBidders
                    GAllBidders.Context = Me.Context
                    GAllBidders.GetBidders(.ItemID)
                End If
                ' Both sweep updates sit inside the loop, so they run once per item; listings not
                ' yet reached in this pass read as inactive until their turn, and the state after
                ' the last item is the final one.
                cnn.Execute("UPDATE Listings SET Inactive=false where OrderId='false' and userid=" & CurrentUserID, RecsAffected, -1)
                cnn.Execute("UPDATE Listings SET Inactive=true where OrderId='true' and userid=" & CurrentUserID, RecsAffected, -1)
            End With
        Next
        Selling = Nothing
    End Sub
    ''' <summary>
    ''' Fetches the active, sold and unsold lists in one call, with the unsold list limited to 28
    ''' days. Only the first page of each list is requested. On any exception this returns Nothing,
    ''' which for this structure gives all three fields as Nothing, and sets SellingCallFailed so
    ''' that GetSelling leaves the stored listings as they are.
    ''' </summary>
    Public Function ReturnMyeBaySelling(Optional ByVal PageNum As Integer = 1) As SellingReturnType

        ' Create the call object
        Dim apiCall As New eBay.Service.Call.GetMyeBaySellingCall(Context)
        Dim CurrentSelling As New SellingReturnType

        apiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
        apiCall.UnsoldList = New eBay.Service.Core.Soap.ItemListCustomizationType
        apiCall.UnsoldList.DurationInDays = 28

        ' Cleared before every attempt so that an earlier failure does not stop GetSelling from
        ' marking all listings inactive when the active list comes back empty.
        SellingCallFailed = False
        Try
            apiCall.GetMyeBaySelling()
            CurrentSelling.Selling = apiCall.ActiveListReturn
            CurrentSelling.Sold = apiCall.SoldListReturn
            CurrentSelling.Unsold = apiCall.UnsoldListReturn
        Catch ex As Exception
            SellingCallFailed = True
            Return Nothing
        End Try

        Return CurrentSelling

    End Function

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside the quoted literals of the where clauses
    ''' built here; for example, it's becomes it''s.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Carries the three lists out of ReturnMyeBaySelling; a Nothing field means the list was
    ''' absent or the call failed.
    ''' </summary>
    Structure SellingReturnType
        Dim Selling As eBay.Service.Core.Soap.PaginatedItemArrayType
        Dim Sold As eBay.Service.Core.Soap.PaginatedOrderTransactionArrayType
        Dim Unsold As eBay.Service.Core.Soap.PaginatedItemArrayType
    End Structure
End Class
