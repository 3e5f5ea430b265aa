' Replaces eBay's .NET SDK for this program (DalriRa): the call classes that the program uses, in the
' SDK's namespace and naming. Each runs its request against the in-process stand-in for eBay's
' server (StandIn.vb) and throws ApiException when the stand-in refuses it.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

Namespace eBay.Service.Call

    ' ---------------- selling ----------------

    Public Class AddItemCall
        Inherits ApiCall
        Public Property Item As ItemType
        Public Property PictureFileList As StringCollection
        Public Sub New()
        End Sub
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function AddItem(ByVal Item As ItemType) As FeeTypeCollection
            Me.Item = Item
            Dim seller As String = CallerID
            Return Exec(Function(s) s.Publish(seller, Item, PictureFileList))
        End Function
    End Class

    Public Class VerifyAddItemCall
        Inherits ApiCall
        Public Property Item As ItemType
        Public Property PictureFileList As StringCollection
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Shadows ReadOnly Property ApiResponse As VerifyAddItemResponseType
            Get
                Return CType(m_response, VerifyAddItemResponseType)
            End Get
        End Property
        Protected Overrides Function NewResponse() As AbstractResponseType
            Return New VerifyAddItemResponseType With {.Message = ""}
        End Function
        Public Function VerifyAddItem(ByVal Item As ItemType) As FeeTypeCollection
            Me.Item = Item
            Return Exec(Function(s)
                            Dim errs As List(Of String) = StandIn.Check(Item)
                            If errs.Count > 0 Then Throw New ApiException(errs)
                            Return StandIn.Fees(Item)
                        End Function)
        End Function
    End Class

    Public Class RelistItemCall
        Inherits ApiCall
        Public Property ItemID As String
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Lists an ended item again (fields set on Item replace the old ones); ItemID holds the new listing.</summary>
        Public Function RelistItem(ByVal Item As ItemType) As FeeTypeCollection
            Dim seller As String = CallerID
            Return Exec(Function(s)
                            Dim old As StandInItem = s.FindItem(Item.ItemID)
                            If Not StandIn.HasEnded(old) Then Throw New ApiException("Item " & Item.ItemID & " has not ended.")
                            Dim copy As ItemType = StandIn.Clone(old.Item)
                            For Each p As Reflection.PropertyInfo In GetType(ItemType).GetProperties
                                Dim v As Object = p.GetValue(Item, Nothing)
                                If v IsNot Nothing AndAlso p.Name <> "ItemID" AndAlso Not (p.PropertyType.IsValueType AndAlso v.Equals(Activator.CreateInstance(p.PropertyType))) Then p.SetValue(copy, v, Nothing)
                            Next
                            copy.ListingDetails = Nothing
                            copy.SellingStatus = Nothing
                            Dim fees As FeeTypeCollection = s.Publish(old.Seller, copy, Nothing)
                            old.Item.ListingDetails.RelistedItemID = copy.ItemID
                            ItemID = copy.ItemID
                            Return fees
                        End Function)
        End Function
    End Class

    Public Class AddSecondChanceItemCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Offers an ended item again to one of its bidders at a fixed price; returns the new ItemID.</summary>
        Public Function AddSecondChanceItem(ByVal RecipientBidderUserID As String, ByVal BuyItNowPrice As AmountType, ByVal Duration As SecondChanceOfferDurationCodeType, ByVal ItemID As String, ByVal SellerMessage As String) As String
            Return Exec(Function(s)
                            Dim old As StandInItem = s.FindItem(ItemID)
                            If Not old.Bids.Exists(Function(b) String.Equals(b.Bidder, RecipientBidderUserID, StringComparison.OrdinalIgnoreCase)) Then Throw New ApiException(RecipientBidderUserID & " did not bid on item " & ItemID & ".")
                            Dim it As ItemType = StandIn.Clone(old.Item)
                            it.ListingType = ListingTypeCodeType.FixedPriceItem
                            it.ListingDuration = "Days_" & Duration.ToString.Replace("Days_", "")
                            it.ReservePrice = Nothing
                            it.Quantity = 1
                            If BuyItNowPrice IsNot Nothing Then it.StartPrice = BuyItNowPrice : it.BuyItNowPrice = BuyItNowPrice
                            it.ListingDetails = New ListingDetailsType With {.SecondChanceOriginalItemID = ItemID}
                            s.Publish(old.Seller, it, Nothing)
                            Dim stored As StandInItem = s.FindItem(it.ItemID)
                            stored.SecondChanceTo = RecipientBidderUserID
                            stored.Item.ListingDetails.SecondChanceOriginalItemID = ItemID
                            If Not String.IsNullOrEmpty(SellerMessage) Then s.AddMessage(old.Seller, RecipientBidderUserID, "Second chance offer", SellerMessage, it.ItemID, MessageTypeCodeType.ContactTransactionPartner, "")
                            Return it.ItemID
                        End Function)
        End Function
        Public Function AddSecondChanceItem(ByVal RecipientBidderUserID As String, ByVal BuyItNowPrice As AmountType, ByVal CopyEmailToSeller As Boolean, ByVal Duration As SecondChanceOfferDurationCodeType, ByVal ItemID As String) As String
            ' CopyEmailToSeller is dropped here, and so is any seller message, because "" is
            ' passed on. On eBay, that flag asks for a copy of the offer e-mail to be sent to the
            ' seller.
            Return AddSecondChanceItem(RecipientBidderUserID, BuyItNowPrice, Duration, ItemID, "")
        End Function
        Public Function AddSecondChanceItem(ByVal ItemID As String, ByVal Duration As String, ByVal RecipientBidderUserID As String) As String
            Return AddSecondChanceItem(RecipientBidderUserID, Nothing, CType([Enum].Parse(GetType(SecondChanceOfferDurationCodeType), Duration), SecondChanceOfferDurationCodeType), ItemID, "")
        End Function
        Public Function AddSecondChanceItem(ByVal Item As ItemType, ByVal RecipientBidderUserID As String) As String
            Return AddSecondChanceItem(RecipientBidderUserID, Item.BuyItNowPrice, SecondChanceOfferDurationCodeType.Days_3, Item.ItemID, "")
        End Function
    End Class

    Public Class GetMyeBaySellingCall
        Inherits ApiCall
        Public Property UnsoldList As ItemListCustomizationType
        Public Property ActiveListReturn As PaginatedItemArrayType
        Public Property SoldListReturn As PaginatedOrderTransactionArrayType
        Public Property UnsoldListReturn As PaginatedItemArrayType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub GetMyeBaySelling()
            Dim seller As String = CallerID
            Exec(Sub(s)
                     Dim mine As List(Of StandInItem) = s.State.Items.Where(Function(x) String.Equals(x.Seller, seller, StringComparison.OrdinalIgnoreCase)).ToList
                     Dim active As List(Of ItemType) = mine.Where(Function(x) Not StandIn.HasEnded(x)).Select(Function(x) s.View(x)).ToList
                     Dim days As Integer = If(UnsoldList IsNot Nothing AndAlso UnsoldList.DurationInDays > 0, UnsoldList.DurationInDays, 60)
                     Dim since As DateTime = DateTime.UtcNow.AddDays(-days)
                     Dim unsold As List(Of ItemType) = mine.Where(Function(x) StandIn.HasEnded(x) AndAlso StandIn.QuantitySold(x) = 0 AndAlso x.Item.ListingDetails.EndTime >= since).Select(Function(x) s.View(x)).ToList
                     Dim pr As PaginationResultType = Nothing
                     ActiveListReturn = New PaginatedItemArrayType With {.ItemArray = New ItemTypeCollection}
                     ActiveListReturn.ItemArray.AddRange(StandIn.Page(active, Nothing, 200, pr))
                     ActiveListReturn.PaginationResult = pr
                     UnsoldListReturn = New PaginatedItemArrayType With {.ItemArray = New ItemTypeCollection}
                     UnsoldListReturn.ItemArray.AddRange(StandIn.Page(unsold, If(UnsoldList Is Nothing, Nothing, UnsoldList.Pagination), 200, pr))
                     UnsoldListReturn.PaginationResult = pr
                     Dim sales As List(Of StandInSale) = s.State.Sales.Where(Function(x) mine.Exists(Function(m) m.Item.ItemID = x.ItemID)).ToList
                     SoldListReturn = New PaginatedOrderTransactionArrayType With {.OrderTransactionArray = New OrderTransactionTypeCollection}
                     For Each sale As StandInSale In StandIn.Page(sales, Nothing, 200, pr)
                         SoldListReturn.OrderTransactionArray.Add(New OrderTransactionType With {.Transaction = s.TransactionView(sale)})
                     Next
                     SoldListReturn.PaginationResult = pr
                     ' The site leaves out a list that has no entries.
                     If active.Count = 0 Then ActiveListReturn = Nothing
                     If unsold.Count = 0 Then UnsoldListReturn = Nothing
                     If sales.Count = 0 Then SoldListReturn = Nothing
                 End Sub)
        End Sub
    End Class

    Public Class GetSellerListCall
        Inherits ApiCall
        Public Property UserID As String
        Public Property EndTimeFilter As TimeFilter
        Public Property Pagination As PaginationType
        Public Property IncludeWatchCount As Boolean
        Public Property ApiRequest As New GetSellerListRequestType
        Public Property ItemList As ItemTypeCollection
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Shadows ReadOnly Property ApiResponse As GetSellerListResponseType
            Get
                Return CType(m_response, GetSellerListResponseType)
            End Get
        End Property
        Protected Overrides Function NewResponse() As AbstractResponseType
            Return New GetSellerListResponseType
        End Function
        Public Function GetSellerList() As ItemTypeCollection
            Dim seller As String = If(String.IsNullOrEmpty(UserID), CallerID, UserID)
            Return Exec(Function(s)
                            Dim q As IEnumerable(Of StandInItem) = s.State.Items.Where(Function(x) String.Equals(x.Seller, seller, StringComparison.OrdinalIgnoreCase))
                            If EndTimeFilter IsNot Nothing Then q = q.Where(Function(x) x.Item.ListingDetails.EndTime >= EndTimeFilter.TimeFrom.ToUniversalTime AndAlso x.Item.ListingDetails.EndTime <= EndTimeFilter.TimeTo.ToUniversalTime)
                            Dim pr As PaginationResultType = Nothing
                            ItemList = New ItemTypeCollection
                            ItemList.AddRange(StandIn.Page(q.Select(Function(x) s.View(x)).ToList, Pagination, 200, pr))
                            ApiResponse.PaginationResult = pr
                            Return ItemList
                        End Function)
        End Function
    End Class

    Public Class GetSellerEventsCall
        Inherits ApiCall
        Public Property UserID As String
        Public Property ApiRequest As New GetSellerEventsRequestType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The seller's items changed (listed, bid on, sold, ended) within the filter.</summary>
        Public Function GetSellerEvents(ByVal ModTimeFilter As TimeFilter) As ItemTypeCollection
            Dim seller As String = If(String.IsNullOrEmpty(UserID), CallerID, UserID)
            Return Exec(Function(s)
                            Dim res As New ItemTypeCollection
                            Dim f As DateTime = ModTimeFilter.TimeFrom.ToUniversalTime, t As DateTime = ModTimeFilter.TimeTo.ToUniversalTime
                            For Each x As StandInItem In s.State.Items
                                If Not String.Equals(x.Seller, seller, StringComparison.OrdinalIgnoreCase) Then Continue For
                                Dim changed As DateTime = x.Modified
                                If x.Item.ListingDetails.EndTime > changed AndAlso x.Item.ListingDetails.EndTime <= DateTime.UtcNow Then changed = x.Item.ListingDetails.EndTime
                                If changed >= f AndAlso (t = DateTime.MinValue.ToUniversalTime OrElse changed <= t) Then res.Add(s.View(x))
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class GetSellerTransactionsCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetSellerTransactions(ByVal TimeFrom As DateTime, ByVal TimeTo As DateTime) As TransactionTypeCollection
            Dim seller As String = CallerID
            Return Exec(Function(s)
                            Dim res As New TransactionTypeCollection
                            For Each sale As StandInSale In s.State.Sales
                                Dim si As StandInItem = s.FindItem(sale.ItemID)
                                If Not String.Equals(si.Seller, seller, StringComparison.OrdinalIgnoreCase) Then Continue For
                                If sale.Modified < TimeFrom.ToUniversalTime OrElse sale.Modified > TimeTo.ToUniversalTime Then Continue For
                                res.Add(s.TransactionView(sale))
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class GetOrderTransactionsCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetOrderTransactions(ByVal ItemTransactionIDs As ItemTransactionIDTypeCollection, ByVal OrderIDs As StringCollection, ByVal Platform As TransactionPlatformCodeType, ByVal IncludeFinalValueFees As Boolean) As OrderTypeCollection
            ' Platform and IncludeFinalValueFees are ignored in this stub. Matching orders come
            ' back the same whatever is passed, while eBay filters by platform and adds final
            ' value fees when asked.
            Return Exec(Function(s)
                            Dim res As New OrderTypeCollection
                            For Each sale As StandInSale In s.State.Sales
                                Dim id As String = sale.ItemID & "-" & sale.TransactionID
                                If (OrderIDs IsNot Nothing AndAlso OrderIDs.Contains(id)) OrElse (ItemTransactionIDs IsNot Nothing AndAlso ItemTransactionIDs.Exists(Function(x) x.ItemID = sale.ItemID AndAlso (String.IsNullOrEmpty(x.TransactionID) OrElse x.TransactionID = sale.TransactionID))) Then res.Add(s.OrderView(sale))
                            Next
                            Return res
                        End Function)
        End Function
        Public Function GetOrderTransactions(ByVal OrderIDs As StringCollection) As OrderTypeCollection
            Return GetOrderTransactions(Nothing, OrderIDs, TransactionPlatformCodeType.eBay, False)
        End Function
        Public Function GetOrderTransactions(ByVal ItemTransactionIDs As ItemTransactionIDTypeCollection) As OrderTypeCollection
            Return GetOrderTransactions(ItemTransactionIDs, Nothing, TransactionPlatformCodeType.eBay, False)
        End Function
    End Class

    Public Class GetAllBiddersCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetAllBidders(ByVal ItemID As String, ByVal CallMode As GetAllBiddersModeCodeType) As OfferTypeCollection
            ' CallMode is ignored, so every bid on the item is listed. eBay's GetAllBidders
            ' narrows the list by mode, for example to the bidders eligible for a second chance
            ' offer.
            Return Exec(Function(s)
                            Dim si As StandInItem = s.FindItem(ItemID)
                            Dim res As New OfferTypeCollection
                            For Each b As StandInBid In si.Bids.OrderByDescending(Function(x) x.Amount)
                                Dim sale As StandInSale = s.State.Sales.Find(Function(x) x.ItemID = ItemID AndAlso x.Buyer = b.Bidder)
                                res.Add(New OfferType With {.Action = BidActionCodeType.Bid, .Currency = si.Item.Currency, .MaxBid = StandIn.Amount(b.Amount, si.Item.Currency),
                                    .Quantity = b.Quantity, .TimeBid = b.Time, .User = s.UserView(b.Bidder), .TransactionID = If(sale Is Nothing, "", sale.TransactionID)})
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class ReviseCheckoutStatusCall
        Inherits ApiCall
        Public Property PaymentMethodUsed As BuyerPaymentMethodCodeType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub ReviseCheckoutStatus(ByVal ItemID As String, ByVal TransactionID As String, ByVal CheckoutStatus As CompleteStatusCodeType)
            Exec(Sub(s)
                     Dim sale As StandInSale = s.FindSale(ItemID, TransactionID)
                     sale.CheckoutComplete = (CheckoutStatus = CompleteStatusCodeType.Complete)
                     sale.PaymentMethod = PaymentMethodUsed
                     sale.Modified = DateTime.UtcNow
                     s.Changed = True
                 End Sub)
        End Sub
    End Class

    Public Class CompleteSaleCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Marks the sale paid or unpaid, and shipped (Shipped False leaves the mark as it was).</summary>
        Public Sub CompleteSale(ByVal ItemID As String, ByVal TransactionID As String, ByVal Paid As Boolean, ByVal Shipped As Boolean)
            Exec(Sub(s)
                     Dim sale As StandInSale = s.FindSale(ItemID, TransactionID)
                     Dim now As DateTime = DateTime.UtcNow
                     If Paid AndAlso Not sale.Paid Then sale.Paid = True : sale.PaidTime = now : sale.CheckoutComplete = True
                     If Not Paid Then sale.Paid = False
                     If Shipped AndAlso Not sale.Shipped Then sale.Shipped = True : sale.ShippedTime = now
                     sale.Modified = now
                     s.Changed = True
                 End Sub)
        End Sub
    End Class

    Public Class AddDisputeCall
        Inherits ApiCall
        Public Property ItemID As String
        Public Property TransactionID As String
        Public Property DisputeID As String
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function AddDispute(ByVal DisputeExplanation As Integer, ByVal DisputeReason As Integer, ByVal ItemID As String, ByVal TransactionID As String) As String
            Me.ItemID = ItemID : Me.TransactionID = TransactionID
            DisputeID = Exec(Function(s)
                                 s.FindSale(ItemID, TransactionID)
                                 If s.State.Disputes.Contains(ItemID & "-" & TransactionID) Then Throw New ApiException("A dispute for this transaction already exists.")
                                 s.State.Disputes.Add(ItemID & "-" & TransactionID)
                                 Return s.NewID
                             End Function)
            Return DisputeID
        End Function
    End Class

    Public Class GetAccountCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetAccount(ByVal AccountHistorySelection As AccountHistorySelectionCodeType) As AccountEntryTypeCollection
            Dim seller As String = CallerID
            Return Exec(Function(s)
                            Dim res As New AccountEntryTypeCollection
                            For Each e As StandInAccountEntry In s.State.Account.Where(Function(x) String.Equals(x.UserID, seller, StringComparison.OrdinalIgnoreCase))
                                ' Every account entry is reported in US dollars here, whatever the
                                ' item's or account's currency. eBay reports entries in the
                                ' account's own currency.
                                res.Add(New AccountEntryType With {.Description = e.Description, .Date = e.Time, .ItemID = e.ItemID, .GrossDetailAmount = StandIn.Amount(e.Amount, CurrencyCodeType.USD)})
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    ' ---------------- feedback ----------------

    Public Class GetFeedbackCall
        Inherits ApiCall
        Public Property Pagination As PaginationType
        Public Property FeedbackSummary As FeedbackSummaryType
        Public Property FeedbackScore As Integer
        Public Property PaginationResult As PaginationResultType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetFeedback(ByVal UserID As String) As FeedbackDetailTypeCollection
            If String.IsNullOrEmpty(UserID) Then UserID = CallerID
            Return Exec(Function(s)
                            Dim u As UserType = s.UserView(UserID)
                            FeedbackScore = u.FeedbackScore
                            FeedbackSummary = New FeedbackSummaryType With {.UniquePositiveFeedbackCount = u.UniquePositiveFeedbackCount, .UniqueNegativeFeedbackCount = u.UniqueNegativeFeedbackCount}
                            Dim all As List(Of FeedbackDetailType) = s.State.Feedback.Where(Function(f) String.Equals(f.ToUser, UserID, StringComparison.OrdinalIgnoreCase)).OrderByDescending(Function(f) f.Time).Select(Function(f) FeedbackView(s, f)).ToList
                            Dim res As New FeedbackDetailTypeCollection
                            Dim pr As PaginationResultType = Nothing
                            res.AddRange(StandIn.Page(all, Pagination, 25, pr))
                            PaginationResult = pr
                            Return res
                        End Function)
        End Function
        Private Shared Function FeedbackView(ByVal s As StandIn, ByVal f As StandInFeedback) As FeedbackDetailType
            Dim si As StandInItem = s.State.Items.Find(Function(x) x.Item.ItemID = f.ItemID)
            Dim from As UserType = s.UserView(f.FromUser)
            Return New FeedbackDetailType With {.FeedbackID = f.FeedbackID, .CommentingUser = f.FromUser, .CommentingUserScore = from.FeedbackScore, .CommentingUserScoreSpecified = True,
                .CommentText = f.Text, .CommentTime = f.Time, .CommentTimeSpecified = True, .CommentType = f.CommentType, .CommentTypeSpecified = True,
                .ItemID = f.ItemID, .TransactionID = f.TransactionID, .Role = f.Role, .RoleSpecified = True, .FeedbackResponse = "", .Followup = "",
                .ItemTitle = If(si Is Nothing, "", si.Item.Title), .ItemPrice = If(si Is Nothing, Nothing, StandIn.Amount(StandIn.Price(si), si.Item.Currency))}
        End Function
    End Class

    Public Class LeaveFeedbackCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function LeaveFeedback(ByVal TargetUser As String, ByVal ItemID As String, ByVal TransactionID As String, ByVal CommentType As CommentTypeCodeType, ByVal CommentText As String) As String
            Dim from As String = CallerID
            Return Exec(Function(s)
                            Dim sale As StandInSale = s.FindSale(ItemID, TransactionID)
                            Dim si As StandInItem = s.FindItem(ItemID)
                            Dim partner As String = If(String.Equals(from, si.Seller, StringComparison.OrdinalIgnoreCase), sale.Buyer, si.Seller)
                            If Not String.Equals(TargetUser, partner, StringComparison.OrdinalIgnoreCase) Then Throw New ApiException(TargetUser & " is not your partner in this transaction.")
                            If s.State.Feedback.Exists(Function(f) f.TransactionID = sale.TransactionID AndAlso String.Equals(f.FromUser, from, StringComparison.OrdinalIgnoreCase)) Then Throw New ApiException("Feedback for this transaction has already been left.")
                            If String.IsNullOrEmpty(CommentText) Then Throw New ApiException("A comment is required.")
                            Dim id As String = s.NewID
                            s.State.Feedback.Add(New StandInFeedback With {.FeedbackID = id, .FromUser = from, .ToUser = partner, .ItemID = ItemID, .TransactionID = sale.TransactionID,
                                .CommentType = CommentType, .Text = CommentText, .Time = DateTime.UtcNow, .Role = If(partner = sale.Buyer, TradingRoleCodeType.Buyer, TradingRoleCodeType.Seller)})
                            sale.Modified = DateTime.UtcNow
                            Return id
                        End Function)
        End Function
    End Class

    Public Class GetItemsAwaitingFeedbackCall
        Inherits ApiCall
        Public Property Pagination As PaginationType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetItemsAwaitingFeedback(ByVal Pagination As PaginationType) As PaginatedTransactionArrayType
            Dim who As String = CallerID
            Return Exec(Function(s)
                            Dim all As New List(Of TransactionType)
                            For Each sale As StandInSale In s.State.Sales
                                Dim si As StandInItem = s.FindItem(sale.ItemID)
                                Dim mine As Boolean = String.Equals(si.Seller, who, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(sale.Buyer, who, StringComparison.OrdinalIgnoreCase)
                                If mine AndAlso Not s.State.Feedback.Exists(Function(f) f.TransactionID = sale.TransactionID AndAlso String.Equals(f.FromUser, who, StringComparison.OrdinalIgnoreCase)) Then all.Add(s.TransactionView(sale))
                            Next
                            Dim pr As PaginationResultType = Nothing
                            Dim res As New PaginatedTransactionArrayType With {.TransactionArray = New TransactionTypeCollection}
                            res.TransactionArray.AddRange(StandIn.Page(all, If(Pagination, Me.Pagination), 200, pr))
                            res.PaginationResult = pr
                            Return res
                        End Function)
        End Function
    End Class

    ' ---------------- messages ----------------

    Public Class GetMemberMessagesCall
        Inherits ApiCall
        Public Property DisplayToPublic As Boolean
        Public Property StartCreationTime As DateTime
        Public Property EndCreationTime As DateTime
        Public Property ItemID As String
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetMemberMessages(ByVal ItemID As String, ByVal MailMessageType As MessageTypeCodeType, ByVal MessageStatus As MessageStatusTypeCodeType, ByVal DisplayToPublic As Boolean, ByVal StartCreationTime As DateTime, ByVal EndCreationTime As DateTime, ByVal Pagination As PaginationType, ByVal MemberMessageID As String, ByVal SenderID As String) As MemberMessageExchangeTypeCollection
            Dim who As String = CallerID
            ' DisplayToPublic and Pagination are not applied, so all matching messages come back
            ' in one unpaged list. eBay pages GetMemberMessages results.
            Return Exec(Function(s)
                            Dim res As New MemberMessageExchangeTypeCollection
                            For Each m As StandInMessage In s.State.Messages
                                If Not String.Equals(m.Recipient, who, StringComparison.OrdinalIgnoreCase) OrElse m.IsAlert Then Continue For
                                If MailMessageType <> MessageTypeCodeType.All AndAlso m.MessageType <> MailMessageType Then Continue For
                                If Not String.IsNullOrEmpty(ItemID) AndAlso m.ItemID <> ItemID Then Continue For
                                If MessageStatus = MessageStatusTypeCodeType.Answered AndAlso Not m.Answered Then Continue For
                                If MessageStatus = MessageStatusTypeCodeType.Unanswered AndAlso m.Answered Then Continue For
                                If StartCreationTime <> DateTime.MinValue AndAlso m.Created < StartCreationTime.ToUniversalTime Then Continue For
                                If EndCreationTime <> DateTime.MinValue AndAlso m.Created > EndCreationTime.ToUniversalTime Then Continue For
                                If Not String.IsNullOrEmpty(MemberMessageID) AndAlso m.MessageID <> MemberMessageID Then Continue For
                                If Not String.IsNullOrEmpty(SenderID) AndAlso m.Sender <> SenderID Then Continue For
                                Dim si As StandInItem = s.State.Items.Find(Function(x) x.Item.ItemID = m.ItemID)
                                res.Add(New MemberMessageExchangeType With {.CreationDate = m.Created, .CreationDateSpecified = True,
                                    .MessageStatus = If(m.Answered, MessageStatusTypeCodeType.Answered, MessageStatusTypeCodeType.Unanswered),
                                    .Item = If(si Is Nothing, Nothing, s.View(si)),
                                    .Question = New MemberMessageType With {.MessageID = m.MessageID, .SenderID = m.Sender, .SenderEmail = s.User(m.Sender).Email,
                                        .Subject = m.Subject, .Body = m.Body, .MessageType = m.MessageType, .MessageTypeSpecified = True, .ParentMessageID = m.ParentID,
                                        .QuestionType = QuestionTypeCodeType.General, .RecipientID = New StringCollection From {m.Recipient}}})
                            Next
                            Return res
                        End Function)
        End Function
        Public Function GetMemberMessages(ByVal ItemID As String, ByVal MailMessageType As MessageTypeCodeType, ByVal MessageStatus As MessageStatusTypeCodeType) As MemberMessageExchangeTypeCollection
            Return GetMemberMessages(ItemID, MailMessageType, MessageStatus, DisplayToPublic, StartCreationTime, EndCreationTime, Nothing, "", "")
        End Function
        Public Function GetMemberMessages(ByVal Filter As TimeFilter, ByVal MailMessageType As MessageTypeCodeType, ByVal MessageStatus As MessageStatusTypeCodeType) As MemberMessageExchangeTypeCollection
            Return GetMemberMessages("", MailMessageType, MessageStatus, DisplayToPublic, Filter.TimeFrom, Filter.TimeTo, Nothing, "", "")
        End Function
    End Class

    ''' <summary>Shared work of the three AddMemberMessage calls.</summary>
    Public MustInherit Class MemberMessageCallBase
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Protected Sub Send(ByVal s As StandIn, ByVal ItemID As String, ByVal m As MemberMessageType, ByVal sender As String, ByVal defaultRecipient As String)
            If m Is Nothing OrElse String.IsNullOrEmpty(m.Body) Then Throw New ApiException("A message body is required.")
            Dim recipients As New List(Of String)
            If m.RecipientID IsNot Nothing Then recipients.AddRange(m.RecipientID)
            If recipients.Count = 0 AndAlso Not String.IsNullOrEmpty(defaultRecipient) Then recipients.Add(defaultRecipient)
            If recipients.Count = 0 Then Throw New ApiException("A recipient is required.")
            If Not String.IsNullOrEmpty(m.ParentMessageID) Then
                Dim parent As StandInMessage = s.State.Messages.Find(Function(x) x.MessageID = m.ParentMessageID)
                If parent Is Nothing Then Throw New ApiException("Message " & m.ParentMessageID & " does not exist.")
                parent.Answered = True
            End If
            For Each r As String In recipients
                s.AddMessage(sender, r, If(m.Subject, ""), m.Body, ItemID, m.MessageType, If(m.ParentMessageID, ""))
                s.State.Messages.Last.DisplayToPublic = m.DisplayToPublic
            Next
        End Sub
    End Class

    Public Class AddMemberMessageRTQCall
        Inherits MemberMessageCallBase
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Answers a question (ParentMessageID); the question counts as answered.</summary>
        Public Sub AddMemberMessageRTQ(ByVal ItemID As String, ByVal MemberMessage As MemberMessageType)
            Dim who As String = CallerID
            Exec(Sub(s)
                     If MemberMessage Is Nothing OrElse String.IsNullOrEmpty(MemberMessage.ParentMessageID) Then Throw New ApiException("The question being answered is required.")
                     Dim q As StandInMessage = s.State.Messages.Find(Function(x) x.MessageID = MemberMessage.ParentMessageID)
                     Send(s, ItemID, MemberMessage, who, If(q Is Nothing, "", q.Sender))
                 End Sub)
        End Sub
    End Class

    Public Class AddMemberMessageAAQToPartnerCall
        Inherits MemberMessageCallBase
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub AddMemberMessageAAQToPartner(ByVal ItemID As String, ByVal MemberMessage As MemberMessageType)
            Dim who As String = CallerID
            Exec(Sub(s)
                     Dim si As StandInItem = s.FindItem(ItemID)
                     Dim sale As StandInSale = s.State.Sales.Find(Function(x) x.ItemID = ItemID)
                     Dim partner As String = If(String.Equals(si.Seller, who, StringComparison.OrdinalIgnoreCase), If(sale Is Nothing, "", sale.Buyer), si.Seller)
                     Send(s, ItemID, MemberMessage, who, partner)
                 End Sub)
        End Sub
    End Class

    Public Class AddMemberMessagesAAQToBidderCall
        Inherits MemberMessageCallBase
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub AddMemberMessagesAAQToBidder(ByVal Requests As AddMemberMessagesAAQToBidderRequestContainerTypeCollection)
            Dim who As String = CallerID
            Exec(Sub(s)
                     For Each r As AddMemberMessagesAAQToBidderRequestContainerType In Requests
                         s.FindItem(r.ItemID)
                         Send(s, r.ItemID, r.MemberMessage, who, "")
                     Next
                 End Sub)
        End Sub
    End Class

    Public Class GetMyMessagesCall
        Inherits ApiCall
        Public Property FolderID As Long
        Public Property StartTime As DateTime
        Public Property EndTime As DateTime
        Public Property AlertList As MyMessagesAlertTypeCollection
        Public Property MessageList As MyMessagesMessageTypeCollection
        Public Property Summary As MyMessagesSummaryType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub GetMyMessages()
            GetMyMessages(Nothing, Nothing, FolderID)
        End Sub
        Public Sub GetMyMessages(ByVal AlertIDList As StringCollection, ByVal MessageIDList As StringCollection, ByVal FolderID As Long)
            Dim who As String = CallerID
            Dim byId As Boolean = (AlertIDList IsNot Nothing AndAlso AlertIDList.Count > 0) OrElse (MessageIDList IsNot Nothing AndAlso MessageIDList.Count > 0)
            Exec(Sub(s)
                     AlertList = New MyMessagesAlertTypeCollection
                     MessageList = New MyMessagesMessageTypeCollection
                     Dim mine As List(Of StandInMessage) = s.State.Messages.Where(Function(m) String.Equals(m.Recipient, who, StringComparison.OrdinalIgnoreCase)).ToList
                     For Each m As StandInMessage In mine
                         If byId Then
                             If Not ((m.IsAlert AndAlso AlertIDList IsNot Nothing AndAlso AlertIDList.Contains(m.MessageID)) OrElse (Not m.IsAlert AndAlso MessageIDList IsNot Nothing AndAlso MessageIDList.Contains(m.MessageID))) Then Continue For
                         Else
                             If m.FolderID <> FolderID Then Continue For
                             If StartTime <> DateTime.MinValue AndAlso m.Created < StartTime.ToUniversalTime Then Continue For
                             If EndTime <> DateTime.MinValue AndAlso m.Created > EndTime.ToUniversalTime Then Continue For
                         End If
                         Dim folder As New MyMessagesFolderType With {.FolderID = m.FolderID, .FolderIDSpecified = True, .FolderName = FolderName(s, who, m.FolderID)}
                         Dim resp As New MyMessagesResponseDetailsType With {.ResponseEnabled = Not m.IsAlert, .ResponseEnabledSpecified = True, .ResponseURL = ""}
                         If m.IsAlert Then
                             AlertList.Add(New MyMessagesAlertType With {.AlertID = m.MessageID, .ExternalAlertID = m.MessageID, .ContentType = "Text", .Sender = m.Sender, .RecipientUserID = m.Recipient,
                                 .Subject = m.Subject, .Text = m.Body, .ItemID = m.ItemID, .Read = m.Read, .ReadSpecified = True, .Priority = "0",
                                 .CreationDate = m.Created, .CreationDateSpecified = True, .ReceiveDate = m.Created, .ReceiveDateSpecified = True,
                                 .ExpirationDate = m.Created.AddDays(60), .ExpirationDateSpecified = True, .Folder = folder, .ResponseDetails = resp,
                                 .ResolutionStatus = MyMessagesAlertResolutionStatusCode.Unresolved, .ResolutionStatusSpecified = True})
                         Else
                             MessageList.Add(New MyMessagesMessageType With {.MessageID = m.MessageID, .ExternalMessageID = m.MessageID, .ContentType = "Text", .Sender = m.Sender,
                                 .RecipientUserID = m.Recipient, .SendToName = m.Recipient, .Subject = m.Subject, .Text = m.Body, .ItemID = m.ItemID,
                                 .Read = m.Read, .ReadSpecified = True, .Flagged = m.Flagged, .FlaggedSpecified = True,
                                 .CreationDate = m.Created, .CreationDateSpecified = True, .ReceiveDate = m.Created, .ReceiveDateSpecified = True,
                                 .ExpirationDate = m.Created.AddDays(60), .ExpirationDateSpecified = True, .Folder = folder, .ResponseDetails = resp})
                         End If
                     Next
                     Summary = New MyMessagesSummaryType With {.FolderSummary = New MyMessagesFolderSummaryTypeCollection}
                     Dim ids As New List(Of Long) From {0, 1}
                     ids.AddRange(s.State.Folders.Where(Function(f) f.UserID = who).Select(Function(f) f.FolderID))
                     For Each id As Long In ids.Distinct
                         Dim inFolder As List(Of StandInMessage) = mine.Where(Function(m) m.FolderID = id).ToList
                         Summary.FolderSummary.Add(New MyMessagesFolderSummaryType With {.FolderID = id, .FolderIDSpecified = True, .FolderName = FolderName(s, who, id),
                             .TotalAlertCount = inFolder.Where(Function(m) m.IsAlert).Count, .NewAlertCount = inFolder.Where(Function(m) m.IsAlert AndAlso Not m.Read).Count,
                             .TotalMessageCount = inFolder.Where(Function(m) Not m.IsAlert).Count, .NewMessageCount = inFolder.Where(Function(m) Not m.IsAlert AndAlso Not m.Read).Count})
                     Next
                 End Sub)
        End Sub
        Private Shared Function FolderName(ByVal s As StandIn, ByVal who As String, ByVal id As Long) As String
            If id = 0 Then Return "Inbox"
            If id = 1 Then Return "Sent"
            Dim f As StandInFolder = s.State.Folders.Find(Function(x) x.UserID = who AndAlso x.FolderID = id)
            Return If(f Is Nothing, "", f.Name)
        End Function
    End Class

    Public Class ReviseMyMessagesCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub ReviseMyMessages(ByVal MessageIDList As StringCollection, ByVal AlertIDList As StringCollection, ByVal Read As Boolean, ByVal Flagged As Boolean, ByVal FolderID As Long)
            Exec(Sub(s)
                     For Each m As StandInMessage In s.State.Messages
                         If (MessageIDList IsNot Nothing AndAlso MessageIDList.Contains(m.MessageID)) OrElse (AlertIDList IsNot Nothing AndAlso AlertIDList.Contains(m.MessageID)) Then
                             m.Read = Read : m.Flagged = Flagged : m.FolderID = FolderID
                             s.Changed = True
                         End If
                     Next
                 End Sub)
        End Sub
    End Class

    Public Class ReviseMyMessagesFoldersCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Display adds folders by name, Rename renames the folders given by ID, Remove removes them.</summary>
        Public Sub ReviseMyMessagesFolders(ByVal Operation As MyMessagesFolderOperationCodeType, ByVal FolderIDList As Int64Collection, ByVal FolderNameList As StringCollection)
            Dim who As String = CallerID
            Exec(Sub(s)
                     Select Case Operation
                         Case MyMessagesFolderOperationCodeType.Display
                             For Each n As String In FolderNameList
                                 s.State.Folders.Add(New StandInFolder With {.UserID = who, .FolderID = CLng(s.NewID), .Name = n})
                             Next
                         Case MyMessagesFolderOperationCodeType.Rename
                             For i As Integer = 0 To FolderIDList.Count - 1
                                 Dim f As StandInFolder = s.State.Folders.Find(Function(x) x.UserID = who AndAlso x.FolderID = FolderIDList(i))
                                 If f Is Nothing Then Throw New ApiException("Folder " & FolderIDList(i) & " does not exist.")
                                 f.Name = FolderNameList(i)
                             Next
                         Case MyMessagesFolderOperationCodeType.Remove
                             For Each id As Long In FolderIDList
                                 If s.State.Messages.Exists(Function(m) m.Recipient = who AndAlso m.FolderID = id) Then Throw New ApiException("Folder " & id & " is not empty.")
                                 s.State.Folders.RemoveAll(Function(x) x.UserID = who AndAlso x.FolderID = id)
                             Next
                     End Select
                     s.Changed = True
                 End Sub)
        End Sub
    End Class

    Public Class DeleteMyMessagesCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub DeleteMyMessages(ByVal AlertIDList As StringCollection, ByVal MessageIDList As StringCollection)
            Dim who As String = CallerID
            Exec(Sub(s)
                     Dim n As Integer = s.State.Messages.RemoveAll(Function(m) String.Equals(m.Recipient, who, StringComparison.OrdinalIgnoreCase) AndAlso
                         ((AlertIDList IsNot Nothing AndAlso AlertIDList.Contains(m.MessageID)) OrElse (MessageIDList IsNot Nothing AndAlso MessageIDList.Contains(m.MessageID))))
                     If n = 0 Then Throw New ApiException("No such message.")
                     s.Changed = True
                 End Sub)
        End Sub
    End Class

    Public Class GetMyeBayRemindersCall
        Inherits ApiCall
        Public Property BuyingReminders As New ReminderCustomizationType
        Public Property SellingReminders As New ReminderCustomizationType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Shadows ReadOnly Property ApiResponse As GetMyeBayRemindersResponseType
            Get
                Return CType(m_response, GetMyeBayRemindersResponseType)
            End Get
        End Property
        Protected Overrides Function NewResponse() As AbstractResponseType
            Return New GetMyeBayRemindersResponseType
        End Function
        Public Sub GetMyeBayReminders()
            ' Nothing is looked up, so the response keeps no reminder data. eBay's
            ' GetMyeBayReminders returns the buyer's and seller's reminder counts.
            Exec(Sub(s)
                 End Sub)
        End Sub
    End Class

    ' ---------------- buying ----------------

    Public Class GetMyeBayBuyingCall
        Inherits ApiCall
        Public Property WatchListReturn As PaginatedItemArrayType
        Public Property BidListReturn As PaginatedItemArrayType
        Public Property LostListReturn As PaginatedItemArrayType
        Public Property WonListReturn As PaginatedOrderTransactionArrayType
        Public Property SecondChanceOfferReturn As ItemTypeCollection
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub GetMyeBayBuying()
            Dim who As String = CallerID
            Exec(Sub(s)
                     Dim u As StandInUser = s.User(who)
                     Dim watch As List(Of ItemType) = s.State.Items.Where(Function(x) u.Watch.Contains(x.Item.ItemID)).Select(Function(x) s.View(x)).ToList
                     Dim bidOn As List(Of StandInItem) = s.State.Items.Where(Function(x) x.Bids.Exists(Function(b) String.Equals(b.Bidder, who, StringComparison.OrdinalIgnoreCase))).ToList
                     Dim won As List(Of StandInSale) = s.State.Sales.Where(Function(x) String.Equals(x.Buyer, who, StringComparison.OrdinalIgnoreCase)).ToList
                     WatchListReturn = Items(watch)
                     BidListReturn = Items(bidOn.Where(Function(x) Not StandIn.HasEnded(x)).Select(Function(x) s.View(x)).ToList)
                     LostListReturn = Items(bidOn.Where(Function(x) StandIn.HasEnded(x) AndAlso Not won.Exists(Function(w) w.ItemID = x.Item.ItemID)).Select(Function(x) s.View(x)).ToList)
                     WonListReturn = New PaginatedOrderTransactionArrayType With {.OrderTransactionArray = New OrderTransactionTypeCollection}
                     For Each w As StandInSale In won
                         WonListReturn.OrderTransactionArray.Add(New OrderTransactionType With {.Transaction = s.TransactionView(w)})
                     Next
                     WonListReturn.PaginationResult = New PaginationResultType With {.TotalNumberOfEntries = won.Count, .TotalNumberOfPages = If(won.Count > 0, 1, 0), .TotalNumberOfPagesSpecified = True}
                     SecondChanceOfferReturn = New ItemTypeCollection
                     SecondChanceOfferReturn.AddRange(s.State.Items.Where(Function(x) String.Equals(x.SecondChanceTo, who, StringComparison.OrdinalIgnoreCase) AndAlso Not StandIn.HasEnded(x)).Select(Function(x) s.View(x)))
                 End Sub)
        End Sub
        Private Shared Function Items(ByVal list As List(Of ItemType)) As PaginatedItemArrayType
            Dim r As New PaginatedItemArrayType With {.ItemArray = New ItemTypeCollection}
            r.ItemArray.AddRange(list)
            r.PaginationResult = New PaginationResultType With {.TotalNumberOfEntries = list.Count, .TotalNumberOfPages = If(list.Count > 0, 1, 0), .TotalNumberOfPagesSpecified = True}
            Return r
        End Function
    End Class

    Public Class GetBidderListCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetBidderList(ByVal ActiveItemsOnly As Boolean, ByVal EndTimeFrom As DateTime, ByVal EndTimeTo As DateTime, ByVal UserID As String, ByVal GranularityLevel As GranularityLevelCodeType) As ItemTypeCollection
            ' GranularityLevel is ignored, and every matching item comes back as the full view.
            ' eBay returns more or fewer fields depending on this level.
            If String.IsNullOrEmpty(UserID) Then UserID = CallerID
            Return Exec(Function(s)
                            Dim res As New ItemTypeCollection
                            For Each x As StandInItem In s.State.Items
                                If Not x.Bids.Exists(Function(b) String.Equals(b.Bidder, UserID, StringComparison.OrdinalIgnoreCase)) Then Continue For
                                If ActiveItemsOnly AndAlso StandIn.HasEnded(x) Then Continue For
                                Dim e As DateTime = x.Item.ListingDetails.EndTime
                                If EndTimeFrom <> DateTime.MinValue AndAlso (e < EndTimeFrom.ToUniversalTime OrElse e > EndTimeTo.ToUniversalTime) Then Continue For
                                res.Add(s.View(x))
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class PlaceOfferCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Bid places a bid of MaxBid; Purchase buys Quantity at the fixed price.</summary>
        Public Function PlaceOffer(ByVal Offer As OfferType, ByVal ItemID As String) As SellingStatusType
            Dim who As String = CallerID
            Return Exec(Function(s)
                            Dim si As StandInItem = s.FindItem(ItemID)
                            If String.Equals(si.Seller, who, StringComparison.OrdinalIgnoreCase) Then Throw New ApiException("Sellers cannot bid on their own items.")
                            Dim q As Integer = Math.Max(1, Offer.Quantity)
                            If Offer.Action = BidActionCodeType.Purchase Then
                                If StandIn.HasEnded(si) Then Throw New ApiException("The listing has ended.")
                                Dim p As Double = If(si.Item.BuyItNowPrice IsNot Nothing AndAlso si.Item.BuyItNowPrice.Value > 0, si.Item.BuyItNowPrice.Value, StandIn.Price(si))
                                If si.Item.ListingType = ListingTypeCodeType.Chinese AndAlso (si.Item.BuyItNowPrice Is Nothing OrElse si.Item.BuyItNowPrice.Value <= 0) Then Throw New ApiException("This auction has no Buy It Now price.")
                                If q > si.Item.Quantity - StandIn.QuantitySold(si) Then Throw New ApiException("Not enough items are available.")
                                s.AddSale(si, who, q, p)
                            Else
                                ' Any action other than Purchase is treated as an ordinary bid
                                ' here. eBay's PlaceOffer also has best-offer actions, such as
                                ' Offer, Counter and Accept, which behave differently.
                                If Offer.MaxBid Is Nothing Then Throw New ApiException("A bid amount is required.")
                                s.Bid(si, who, Offer.MaxBid.Value, q)
                            End If
                            Return s.View(si).SellingStatus
                        End Function)
        End Function
    End Class

    ''' <summary>Shared work of the watch-list calls.</summary>
    Public MustInherit Class WatchListCallBase
        Inherits ApiCall
        Public Const Maximum As Integer = 200
        Public Property WatchListCount As Integer
        Public Property WatchListMaximum As Integer
        Public Sub New()
        End Sub
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Protected Sub Change(ByVal ids As IEnumerable(Of String), ByVal add As Boolean, ByVal all As Boolean)
            Dim who As String = CallerID
            Exec(Sub(s)
                     Dim u As StandInUser = s.User(who)
                     If u Is Nothing Then Throw New ApiException("No user is signed in.")
                     If all Then u.Watch.Clear()
                     If ids IsNot Nothing Then
                         For Each id As String In ids
                             If add Then
                                 s.FindItem(id)
                                 If Not u.Watch.Contains(id) Then
                                     If u.Watch.Count >= Maximum Then Throw New ApiException("The watch list is full.")
                                     u.Watch.Add(id)
                                 End If
                             ElseIf Not all Then
                                 If Not u.Watch.Remove(id) Then Throw New ApiException("Item " & id & " is not in the watch list.")
                             End If
                         Next
                     End If
                     WatchListCount = u.Watch.Count
                     WatchListMaximum = Maximum
                     s.Changed = True
                 End Sub)
        End Sub
    End Class

    Public Class AddToWatchListCall
        Inherits WatchListCallBase
        Public Sub New()
        End Sub
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub AddToWatchList(ByVal ItemIDList As StringCollection, ByVal VariationKeys As VariationKeyTypeCollection)
            ' VariationKeys is ignored, so whole items are watched. eBay can watch single
            ' variations of a multi-variation listing.
            Change(ItemIDList, True, False)
        End Sub
    End Class

    Public Class RemoveFromWatchListCall
        Inherits WatchListCallBase
        Public Sub New()
        End Sub
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Sub RemoveFromWatchList(ByVal ItemIDList As StringCollection)
            Change(ItemIDList, False, False)
        End Sub
        Public Sub RemoveFromWatchList(ByVal ItemIDList As StringCollection, ByVal RemoveAllItems As Boolean, ByVal VariationKeys As VariationKeyTypeCollection)
            ' VariationKeys is ignored here as well. A variation removal on eBay takes away only
            ' that variation, but here it takes away the whole item ID.
            Change(ItemIDList, False, RemoveAllItems)
        End Sub
    End Class

    Public Class GetItemCall
        Inherits ApiCall
        Public Property ItemID As String
        Public Property Item As ItemType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetItem(ByVal ItemID As String) As ItemType
            Me.ItemID = ItemID
            Item = Exec(Function(s) s.View(s.FindItem(ItemID)))
            Return Item
        End Function
    End Class

    Public Class GetSearchResultsCall
        Inherits ApiCall
        Public Property Query As String
        Public Property CategoryID As String
        Public Property PriceRangeFilter As PriceRangeFilterType
        Public Property Order As SearchSortOrderCodeType
        Public Property Pagination As PaginationType
        Public Property SearchFlags As SearchFlagsCodeTypeCollection
        Public Property ItemTypeFilter As ItemTypeFilterCodeType
        Public Property ModTimeFrom As DateTime
        Public Property SearchResultItemArray As SearchResultItemTypeCollection
        Public Property PaginationResult As PaginationResultType
        Public Property HasMoreItems As Boolean
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Active items whose title (and description, with SearchInDescription) holds every word of Query.</summary>
        Public Function GetSearchResults() As SearchResultItemTypeCollection
            Return Exec(Function(s)
                            Dim words As String() = If(Query, "").ToLowerInvariant.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                            Dim inDesc As Boolean = SearchFlags IsNot Nothing AndAlso SearchFlags.Contains(SearchFlagsCodeType.SearchInDescription)
                            Dim found As New List(Of StandInItem)
                            For Each x As StandInItem In s.State.Items
                                If StandIn.HasEnded(x) Then Continue For
                                Dim text As String = (x.Item.Title & " " & If(inDesc, x.Item.Description, "")).ToLowerInvariant
                                If Not words.All(Function(w) text.Contains(w)) Then Continue For
                                If Not String.IsNullOrEmpty(CategoryID) AndAlso Not InCategory(x.Item, CategoryID) Then Continue For
                                Dim p As Double = StandIn.Price(x)
                                If PriceRangeFilter IsNot Nothing Then
                                    If PriceRangeFilter.MinPrice IsNot Nothing AndAlso p < PriceRangeFilter.MinPrice.Value Then Continue For
                                    If PriceRangeFilter.MaxPrice IsNot Nothing AndAlso PriceRangeFilter.MaxPrice.Value > 0 AndAlso p > PriceRangeFilter.MaxPrice.Value Then Continue For
                                End If
                                If ModTimeFrom <> DateTime.MinValue AndAlso x.Modified < ModTimeFrom.ToUniversalTime Then Continue For
                                Dim bin As Boolean = x.Item.ListingType <> ListingTypeCodeType.Chinese OrElse (x.Item.BuyItNowPrice IsNot Nothing AndAlso x.Item.BuyItNowPrice.Value > 0)
                                If ItemTypeFilter = ItemTypeFilterCodeType.AuctionItemsOnly AndAlso x.Item.ListingType <> ListingTypeCodeType.Chinese Then Continue For
                                If ItemTypeFilter = ItemTypeFilterCodeType.FixedPricedItem AndAlso Not bin Then Continue For
                                If SearchFlags IsNot Nothing AndAlso SearchFlags.Contains(SearchFlagsCodeType.PayPalBuyerPaymentOption) AndAlso (x.Item.PaymentMethods Is Nothing OrElse Not x.Item.PaymentMethods.Contains(BuyerPaymentMethodCodeType.PayPal)) Then Continue For
                                If SearchFlags IsNot Nothing AndAlso SearchFlags.Contains(SearchFlagsCodeType.GetItFastListingsOnly) AndAlso Not x.Item.GetItFast Then Continue For
                                found.Add(x)
                            Next
                            Select Case Order
                                Case SearchSortOrderCodeType.SortByEndDate : found = found.OrderBy(Function(x) x.Item.ListingDetails.EndTime).ToList
                                Case SearchSortOrderCodeType.SortByStartDate, SearchSortOrderCodeType.SortByListingDate : found = found.OrderByDescending(Function(x) x.Item.ListingDetails.StartTime).ToList
                                Case SearchSortOrderCodeType.SortByCurrentBid, SearchSortOrderCodeType.SortByCurrentBidDesc : found = found.OrderByDescending(Function(x) StandIn.Price(x)).ToList
                                Case SearchSortOrderCodeType.SortByCurrentBidAsc : found = found.OrderBy(Function(x) StandIn.Price(x)).ToList
                            End Select
                            Dim pr As PaginationResultType = Nothing
                            SearchResultItemArray = New SearchResultItemTypeCollection
                            For Each x As StandInItem In StandIn.Page(found, Pagination, 100, pr)
                                Dim it As ItemType = s.View(x)
                                ' As eBay's search does, the first shipping option's cost is the default of a listing that names none.
                                If it.ShippingDetails IsNot Nothing AndAlso it.ShippingDetails.DefaultShippingCost Is Nothing AndAlso it.ShippingDetails.ShippingServiceOptions IsNot Nothing AndAlso it.ShippingDetails.ShippingServiceOptions.Count > 0 Then it.ShippingDetails.DefaultShippingCost = it.ShippingDetails.ShippingServiceOptions(0).ShippingServiceCost
                                SearchResultItemArray.Add(New SearchResultItemType With {.Item = it})
                            Next
                            PaginationResult = pr
                            HasMoreItems = Pagination IsNot Nothing AndAlso Pagination.PageNumber < pr.TotalNumberOfPages
                            Return SearchResultItemArray
                        End Function)
        End Function
        Private Shared Function InCategory(ByVal it As ItemType, ByVal id As String) As Boolean
            For Each c As CategoryType In {it.PrimaryCategory, it.SecondaryCategory}
                If c Is Nothing Then Continue For
                Dim node As Xml.Linq.XElement = StandIn.CategoryNode(c.CategoryID)
                While node IsNot Nothing AndAlso node.Name = "Category"
                    If StandIn.Attr(node, "id") = id Then Return True
                    node = node.Parent
                End While
            Next
            Return False
        End Function
    End Class

    Public Class GetUserCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetUser(ByVal UserID As String) As UserType
            If String.IsNullOrEmpty(UserID) Then UserID = CallerID
            Return Exec(Function(s)
                            If Not s.State.Users.Exists(Function(u) String.Equals(u.UserID, UserID, StringComparison.OrdinalIgnoreCase)) Then Throw New ApiException("User " & UserID & " does not exist.")
                            Return s.UserView(UserID)
                        End Function)
        End Function
    End Class

    Public Class GetUserContactDetailsCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The contact's e-mail address, for a member who bid on or bought the requester's item.</summary>
        Public Function GetUserContactDetails(ByVal ItemID As String, ByVal ContactID As String, ByVal RequesterID As String) As String
            Return Exec(Function(s)
                            Dim si As StandInItem = s.FindItem(ItemID)
                            Dim partner As Boolean = si.Bids.Exists(Function(b) String.Equals(b.Bidder, ContactID, StringComparison.OrdinalIgnoreCase)) OrElse
                                s.State.Sales.Exists(Function(x) x.ItemID = ItemID AndAlso String.Equals(x.Buyer, ContactID, StringComparison.OrdinalIgnoreCase))
                            If Not partner Then Throw New ApiException(ContactID & " has not bid on or bought item " & ItemID & ".")
                            Return s.User(ContactID).Email
                        End Function)
        End Function
    End Class

    ' ---------------- site data ----------------

    Public Class GetCategoriesCall
        Inherits ApiCall
        Public Property ViewAllNodes As Boolean
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Shadows ReadOnly Property ApiResponse As GetCategoriesResponseType
            Get
                Return CType(m_response, GetCategoriesResponseType)
            End Get
        End Property
        Protected Overrides Function NewResponse() As AbstractResponseType
            Return New GetCategoriesResponseType
        End Function
        Public Function GetCategories() As CategoryTypeCollection
            Return Exec(Function(s)
                            Dim root As Xml.Linq.XElement = StandIn.SiteData.Element("Categories")
                            ApiResponse.ReservePriceAllowed = StandIn.Attr(root, "reservePriceAllowed") = "true"
                            ApiResponse.MinimumReservePrice = StandIn.Num(root, "minimumReservePrice")
                            Dim res As New CategoryTypeCollection
                            For Each c As Xml.Linq.XElement In root.Descendants("Category")
                                res.Add(SiteCategory(c))
                            Next
                            Return res
                        End Function)
        End Function
        Friend Shared Function SiteCategory(ByVal c As Xml.Linq.XElement) As CategoryType
            Dim parent As Xml.Linq.XElement = c.Parent
            Dim level As Integer = c.Ancestors("Category").Count + 1
            Return New CategoryType With {.CategoryID = StandIn.Attr(c, "id"), .CategoryName = StandIn.Attr(c, "name"), .CategoryLevel = level,
                .CategoryParentID = New StringCollection From {If(level = 1, StandIn.Attr(c, "id"), StandIn.Attr(parent, "id"))},
                .LeafCategory = Not c.Elements("Category").Any, .BestOfferEnabled = StandIn.Attr(c, "bestOffer") = "true", .Keywords = StandIn.Attr(c, "keywords")}
        End Function
    End Class

    Public Class GetCategoryFeaturesCall
        Inherits ApiCall
        Public Property CategoryID As String
        Public Property ViewAllNodes As Boolean
        Public Property FeatureIDList As FeatureIDCodeTypeCollection
        Public Property CategoryList As CategoryFeatureTypeCollection
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Each category's item-condition feature; a category without its own entry takes its parent's, then the site default.</summary>
        Public Function GetCategoryFeatures() As CategoryFeatureTypeCollection
            Return Exec(Function(s)
                            CategoryList = New CategoryFeatureTypeCollection
                            Dim cats As IEnumerable(Of Xml.Linq.XElement) = StandIn.SiteData.Element("Categories").Descendants("Category")
                            If Not String.IsNullOrEmpty(CategoryID) Then
                                Dim node As Xml.Linq.XElement = StandIn.CategoryNode(CategoryID)
                                If node Is Nothing Then Throw New ApiException("Category " & CategoryID & " does not exist.")
                                cats = If(ViewAllNodes, node.DescendantsAndSelf("Category"), {node})
                            End If
                            For Each c As Xml.Linq.XElement In cats
                                Dim f As Xml.Linq.XElement = Nothing
                                For Each a As Xml.Linq.XElement In c.AncestorsAndSelf("Category")
                                    f = StandIn.SiteData.Element("Features").Elements("Feature").FirstOrDefault(Function(x) StandIn.Attr(x, "category") = StandIn.Attr(a, "id"))
                                    If f IsNot Nothing Then Exit For
                                Next
                                If f Is Nothing Then f = StandIn.SiteData.Element("Features").Element("Default")
                                Dim cf As New CategoryFeatureType With {.CategoryID = StandIn.Attr(c, "id"),
                                    .ConditionEnabled = CType([Enum].Parse(GetType(ConditionEnabledCodeType), StandIn.Attr(f, "conditionEnabled")), ConditionEnabledCodeType), .ConditionEnabledSpecified = True,
                                    .ItemSpecificsEnabled = StandIn.Attr(f, "itemSpecificsEnabled"),
                                    .ConditionValues = New ConditionValuesType With {.Condition = New ConditionTypeCollection}}
                                For Each cv As Xml.Linq.XElement In f.Elements("Condition")
                                    cf.ConditionValues.Condition.Add(New ConditionType With {.ID = CInt(StandIn.Num(cv, "id")), .IDSpecified = True, .DisplayName = StandIn.Attr(cv, "name")})
                                Next
                                CategoryList.Add(cf)
                            Next
                            Return CategoryList
                        End Function)
        End Function
    End Class

    Public Class GetCategory2CSCall
        Inherits ApiCall
        Public Property CategoryID As String
        Public Property MappedCategoryArray As CategoryTypeCollection
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The categories that have item specifics, each with its characteristic set(s).</summary>
        Public Function GetCategory2CS() As CategoryTypeCollection
            Return Exec(Function(s)
                            MappedCategoryArray = New CategoryTypeCollection
                            For Each c As Xml.Linq.XElement In StandIn.SiteData.Element("Categories").Descendants("Category")
                                If StandIn.Attr(c, "charSet") = "" Then Continue For
                                If Not String.IsNullOrEmpty(CategoryID) AndAlso StandIn.Attr(c, "id") <> CategoryID Then Continue For
                                Dim cat As CategoryType = GetCategoriesCall.SiteCategory(c)
                                Dim cs As Xml.Linq.XElement = StandIn.SiteData.Element("CharacteristicSets").Elements("Characteristics").First.Elements("CharacteristicsSet").FirstOrDefault(Function(x) StandIn.Attr(x, "id") = StandIn.Attr(c, "charSet"))
                                cat.CharacteristicsSets = New CharacteristicsSetTypeCollection
                                cat.CharacteristicsSets.Add(New CharacteristicsSetType With {.AttributeSetID = CInt(StandIn.Attr(c, "charSet")), .AttributeSetIDSpecified = True,
                                    .Name = If(cs Is Nothing, "", cs.Element("DomainName").Value), .AttributeSetVersion = StandIn.Attr(StandIn.SiteData.Element("CharacteristicSets"), "version")})
                                MappedCategoryArray.Add(cat)
                            Next
                            Return MappedCategoryArray
                        End Function)
        End Function
    End Class

    Public Class GetAttributesCSCall
        Inherits ApiCall
        Public Property AttributeSetIDList As Int32Collection
        Public Property AttributeVersion As String
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The characteristic sets (all, or those in AttributeSetIDList) as the site's attribute XML.</summary>
        Public Function GetAttributesCS() As String
            Return Exec(Function(s)
                            Dim root As Xml.Linq.XElement = New Xml.Linq.XElement(StandIn.SiteData.Element("CharacteristicSets").Element("Characteristics"))
                            If AttributeSetIDList IsNot Nothing AndAlso AttributeSetIDList.Count > 0 Then
                                root.Elements("CharacteristicsSet").Where(Function(x) Not AttributeSetIDList.Contains(CInt(StandIn.Attr(x, "id")))).Remove()
                            End If
                            Return root.ToString(Xml.Linq.SaveOptions.DisableFormatting).Replace("""", "'")
                        End Function)
        End Function
    End Class

    Public Class GeteBayDetailsCall
        Inherits ApiCall
        Public Property ReturnPolicyDetails As ReturnPolicyDetailsType
        Public Property ShippingServiceDetails As ShippingServiceDetailsTypeCollection
        Public Property ShippingLocationDetails As ShippingLocationDetailsTypeCollection
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Fills the details named (all when the list is empty) from the site data.</summary>
        Public Sub GeteBayDetails(ByVal DetailNameList As DetailNameCodeTypeCollection)
            Exec(Sub(s)
                     Dim d As Xml.Linq.XElement = StandIn.SiteData
                     Dim all As Boolean = DetailNameList Is Nothing OrElse DetailNameList.Count = 0
                     If all OrElse DetailNameList.Contains(DetailNameCodeType.ReturnPolicyDetails) Then
                         Dim rp As Xml.Linq.XElement = d.Element("ReturnPolicy")
                         ReturnPolicyDetails = New ReturnPolicyDetailsType With {.Refund = New RefundDetailsTypeCollection, .ReturnsAccepted = New ReturnsAcceptedDetailsTypeCollection,
                             .ReturnsWithin = New ReturnsWithinDetailsTypeCollection, .ShippingCostPaidBy = New ShippingCostPaidByDetailsTypeCollection}
                         For Each x As Xml.Linq.XElement In rp.Elements("Refund")
                             ReturnPolicyDetails.Refund.Add(New RefundDetailsType With {.RefundOption = StandIn.Attr(x, "option"), .Description = StandIn.Attr(x, "description")})
                         Next
                         For Each x As Xml.Linq.XElement In rp.Elements("ReturnsAccepted")
                             ReturnPolicyDetails.ReturnsAccepted.Add(New ReturnsAcceptedDetailsType With {.ReturnsAcceptedOption = StandIn.Attr(x, "option"), .Description = StandIn.Attr(x, "description")})
                         Next
                         For Each x As Xml.Linq.XElement In rp.Elements("ReturnsWithin")
                             ReturnPolicyDetails.ReturnsWithin.Add(New ReturnsWithinDetailsType With {.ReturnsWithinOption = StandIn.Attr(x, "option"), .Description = StandIn.Attr(x, "description")})
                         Next
                         For Each x As Xml.Linq.XElement In rp.Elements("ShippingCostPaidBy")
                             ReturnPolicyDetails.ShippingCostPaidBy.Add(New ShippingCostPaidByDetailsType With {.ShippingCostPaidByOption = StandIn.Attr(x, "option"), .Description = StandIn.Attr(x, "description")})
                         Next
                     End If
                     If all OrElse DetailNameList.Contains(DetailNameCodeType.ShippingServiceDetails) Then
                         ShippingServiceDetails = New ShippingServiceDetailsTypeCollection
                         For Each x As Xml.Linq.XElement In d.Element("ShippingServices").Elements("Service")
                             Dim sd As New ShippingServiceDetailsType With {.ShippingService = StandIn.Attr(x, "name"), .Description = StandIn.Attr(x, "description"),
                                 .ShippingServiceID = CInt(StandIn.Num(x, "id")), .InternationalService = StandIn.Attr(x, "international") = "true",
                                 .ExpeditedService = StandIn.Attr(x, "expedited") = "true", .ValidForSellingFlow = True, .ServiceType = New ShippingTypeCodeTypeCollection}
                             For Each t As String In StandIn.Attr(x, "type").Split(" "c)
                                 sd.ServiceType.Add(CType([Enum].Parse(GetType(ShippingTypeCodeType), t), ShippingTypeCodeType))
                             Next
                             ShippingServiceDetails.Add(sd)
                         Next
                     End If
                     If all OrElse DetailNameList.Contains(DetailNameCodeType.ShippingLocationDetails) Then
                         ShippingLocationDetails = New ShippingLocationDetailsTypeCollection
                         For Each x As Xml.Linq.XElement In d.Element("ShipToLocations").Elements("Location")
                             ShippingLocationDetails.Add(New ShippingLocationDetailsType With {.ShippingLocation = StandIn.Attr(x, "name"), .Description = StandIn.Attr(x, "description")})
                         Next
                     End If
                 End Sub)
        End Sub
    End Class

    Public Class GetSuggestedCategoriesCall
        Inherits ApiCall
        Public Sub New()
        End Sub
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>Leaf categories whose name or keywords share words with the query, best match first.</summary>
        Public Function GetSuggestedCategories(ByVal Query As String) As SuggestedCategoryTypeCollection
            Return Exec(Function(s)
                            Dim words As String() = If(Query, "").ToLowerInvariant.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                            If words.Length = 0 Then Throw New ApiException("A query is required.")
                            Dim res As New SuggestedCategoryTypeCollection
                            Dim scored = From c In StandIn.SiteData.Element("Categories").Descendants("Category")
                                         Where Not c.Elements("Category").Any
                                         Let text = (StandIn.Attr(c, "name") & " " & StandIn.Attr(c, "keywords")).ToLowerInvariant
                                         Let hits = words.Where(Function(w) text.Contains(w)).Count
                                         Where hits > 0
                                         Order By hits Descending
                                         Select c, hits
                            For Each x In scored
                                ' PercentItemFound here is the share of query words found in the
                                ' category's name and keywords. For example, 2 of 3 words gives
                                ' 67. eBay reports instead the percentage of matching items that
                                ' fall in that category.
                                res.Add(New SuggestedCategoryType With {.Category = GetCategoriesCall.SiteCategory(x.c), .PercentItemFound = CInt(100 * x.hits / words.Length)})
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class GetPopularKeywordsCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetPopularKeywords(ByVal CategoryIDList As StringCollection, ByVal IncludeChildCategories As Boolean, ByVal MaxKeywords As Integer, ByVal Pagination As PaginationType) As CategoryTypeCollection
            ' Pagination is ignored, so every requested category, plus its children when asked,
            ' comes back in one list. eBay pages GetPopularKeywords results.
            Return Exec(Function(s)
                            Dim res As New CategoryTypeCollection
                            For Each id As String In CategoryIDList
                                Dim node As Xml.Linq.XElement = StandIn.CategoryNode(id)
                                If node Is Nothing Then Throw New ApiException("Category " & id & " does not exist.")
                                For Each c As Xml.Linq.XElement In If(IncludeChildCategories, node.DescendantsAndSelf("Category"), {node})
                                    Dim cat As CategoryType = GetCategoriesCall.SiteCategory(c)
                                    Dim kw As String() = cat.Keywords.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                                    cat.Keywords = String.Join(";", kw.Take(If(MaxKeywords > 0, MaxKeywords, kw.Length)))
                                    res.Add(cat)
                                Next
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class GetCharitiesCall
        Inherits ApiCall
        Public Sub New()
        End Sub
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetCharities() As CharityInfoTypeCollection
            Return Exec(Function(s)
                            Dim res As New CharityInfoTypeCollection
                            For Each x As Xml.Linq.XElement In StandIn.SiteData.Element("Charities").Elements("Charity")
                                res.Add(New CharityInfoType With {.id = StandIn.Attr(x, "id"), .CharityID = StandIn.Attr(x, "id"), .Name = StandIn.Attr(x, "name"),
                                    .Mission = StandIn.Attr(x, "mission"), .LogoURL = "", .SearchableString = StandIn.Attr(x, "name").ToLowerInvariant,
                                    .CharityRegion = CInt(StandIn.Num(x, "region")), .CharityRegionSpecified = True, .CharityDomain = New Int64Collection From {CLng(StandIn.Num(x, "domain"))},
                                    .Status = CharityStatusCodeType.Valid, .StatusSpecified = True})
                            Next
                            Return res
                        End Function)
        End Function
    End Class

    Public Class GetStoreCall
        Inherits ApiCall
        Public Property Store As StoreType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The signed-in seller's store and its custom categories.</summary>
        Public Function GetStore() As StoreType
            Dim who As String = CallerID
            Store = Exec(Function(s)
                             Dim st As StandInStore = s.State.Stores.Find(Function(x) String.Equals(x.UserID, who, StringComparison.OrdinalIgnoreCase))
                             If st Is Nothing Then Throw New ApiException(who & " has no store.")
                             Return New StoreType With {.Name = st.Name, .URL = "http://stores.ebay.invalid/" & Uri.EscapeDataString(st.Name), .Description = "", .CustomCategories = Cats(st.Categories)}
                         End Function)
            Return Store
        End Function
        Private Shared Function Cats(ByVal list As List(Of StandInStoreCategory)) As StoreCustomCategoryTypeCollection
            Dim r As New StoreCustomCategoryTypeCollection
            For Each c As StandInStoreCategory In list
                r.Add(New StoreCustomCategoryType With {.CategoryID = c.CategoryID, .Name = c.Name, .Order = c.Order, .ChildCategory = Cats(c.Children)})
            Next
            Return r
        End Function
    End Class

    ' ---------------- time, sign-in and tokens ----------------

    Public Class GeteBayOfficialTimeCall
        Inherits ApiCall
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The stand-in's time is this machine's clock (UTC).</summary>
        Public Function GeteBayOfficialTime() As DateTime
            Return Exec(Function(s) DateTime.UtcNow)
        End Function
    End Class

    Public Class GetSessionIDCall
        Inherits ApiCall
        Public Property SessionID As String
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        Public Function GetSessionID(ByVal RuName As String) As String
            ' RuName is not checked, and any value gives a new session. eBay refuses a session
            ' request whose RuName is not registered to the application.
            SessionID = Exec(Function(s)
                                 Dim id As String = Guid.NewGuid.ToString("N")
                                 s.State.Sessions.Add(New StandInSession With {.SessionID = id})
                                 s.Changed = True
                                 Return id
                             End Function)
            Return SessionID
        End Function
    End Class

    Public Class FetchTokenCall
        Inherits ApiCall
        Public Const TokenDays As Integer = 540
        Public Property SessionID As String
        Public Property eBayToken As String
        Public Property HardExpirationTime As DateTime
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>A new token for the session, handed to the account named in the context (the stand-in takes the
        ''' part of that user signing in on the site's page); refused when none is named. It expires after TokenDays.</summary>
        Public Function FetchToken(ByVal SessionID As String) As String
            Me.SessionID = SessionID
            Dim userName As String = ApiContext.ApiCredential.eBayAccount.UserName
            eBayToken = Exec(Function(s)
                                 Dim ss As StandInSession = s.State.Sessions.Find(Function(x) x.SessionID = SessionID)
                                 If ss Is Nothing OrElse String.IsNullOrEmpty(userName) Then Throw New ApiException("The user has not signed in for this session.")
                                 Dim u As StandInUser = s.User(userName)
                                 u.Token = "StandInToken-" & Guid.NewGuid.ToString("N")
                                 u.TokenExpires = DateTime.UtcNow.AddDays(TokenDays)
                                 HardExpirationTime = u.TokenExpires
                                 s.State.Sessions.Remove(ss)
                                 s.Changed = True
                                 Return u.Token
                             End Function)
            Return eBayToken
        End Function
    End Class

    Public Class GetTokenStatusCall
        Inherits ApiCall
        Public Property TokenStatus As TokenStatusType
        Public Sub New(ByVal ApiContext As ApiContext)
            MyBase.New(ApiContext)
        End Sub
        ''' <summary>The status of the context's token; an unknown token is refused.</summary>
        Public Function GetTokenStatus() As TokenStatusType
            Dim token As String = ApiContext.ApiCredential.eBayToken
            TokenStatus = Exec(Function(s)
                                   Dim u As StandInUser = s.State.Users.Find(Function(x) Not String.IsNullOrEmpty(token) AndAlso x.Token = token)
                                   If u Is Nothing Then Throw New ApiException("Invalid token.")
                                   Return New TokenStatusType With {.Status = If(u.TokenExpires > DateTime.UtcNow, "Active", "Expired"), .ExpirationTime = u.TokenExpires}
                               End Function)
            Return TokenStatus
        End Function
    End Class

End Namespace

Namespace eBay.Service.EPS

    ''' <summary>Picture upload: the stand-in keeps each file in eBayStandInPictures beside its state file and answers the http URL it serves it at.</summary>
    Public Class eBayPictureService
        Public Property ApiContext As ApiContext
        Public Sub New(ByVal ApiContext As ApiContext)
            Me.ApiContext = ApiContext
        End Sub
        Public Function UpLoadPictureFiles(ByVal PhotoDisplay As PhotoDisplayCodeType, ByVal PictureFiles As String()) As String()
            ' PhotoDisplay is ignored, so every picture is stored the same way. On eBay, this
            ' option picks the display format the picture is hosted for.
            Return PictureFiles.Select(Function(f) StandIn.Run(Function(s) StandIn.StorePicture(f))).ToArray
        End Function
    End Class

End Namespace
