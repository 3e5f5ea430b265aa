' Replaces eBay's server for this program (DalriRa): a plain in-process stand-in, not eBay. The
' marketplace (users, listings, bids, watchers, questions, sales, feedback, messages, the store) is
' kept in ONE XML file, eBayStandIn.xml in the working folder, read at the first call and written
' after every call that changes it. Site data (categories, features, item specifics, shipping
' services, ship-to locations, return options, fees, charities) comes from SiteData.xml beside this
' library. Buyers do not use this program: a purchase, bid, question or message is added to the
' file by hand or by a test through the Shared methods below.
Imports System.IO
Imports System.Xml.Linq
Imports System.Xml.Serialization
Imports eBay.Service.Core.Soap

Namespace eBay.Service.Core.Sdk

    Public Class StandInUser
        Public UserID As String
        Public Email As String
        Public Token As String
        Public TokenExpires As DateTime
        Public Registered As DateTime
        Public Watch As New List(Of String)
    End Class

    Public Class StandInBid
        Public Bidder As String
        Public Amount As Double
        Public Quantity As Integer = 1
        Public Time As DateTime
    End Class

    Public Class StandInItem
        Public Seller As String
        Public Ended As Boolean
        Public Modified As DateTime
        Public SecondChanceTo As String
        Public Bids As New List(Of StandInBid)
        Public Item As ItemType
    End Class

    Public Class StandInSale
        Public TransactionID As String
        Public ItemID As String
        Public Buyer As String
        Public Quantity As Integer = 1
        Public Price As Double
        Public Created As DateTime
        Public Modified As DateTime
        Public CheckoutComplete As Boolean
        Public PaymentMethod As BuyerPaymentMethodCodeType
        Public Paid As Boolean
        Public PaidTime As DateTime
        Public Shipped As Boolean
        Public ShippedTime As DateTime
        Public ShippingService As String
        Public ShippingCost As Double
        Public ShipToName As String
        Public ShipToStreet As String
        Public ShipToCity As String
        Public ShipToState As String
        Public ShipToPostalCode As String
        Public ShipToCountry As CountryCodeType
    End Class

    Public Class StandInFeedback
        Public FeedbackID As String
        Public FromUser As String
        Public ToUser As String
        Public ItemID As String
        Public TransactionID As String
        Public CommentType As CommentTypeCodeType
        Public Text As String
        Public Time As DateTime
        Public Role As TradingRoleCodeType
    End Class

    Public Class StandInMessage
        Public MessageID As String
        Public ItemID As String
        Public Sender As String
        Public Recipient As String
        Public Subject As String
        Public Body As String
        Public MessageType As MessageTypeCodeType
        Public ParentID As String
        Public Answered As Boolean
        Public DisplayToPublic As Boolean
        Public Created As DateTime
        Public Read As Boolean
        Public Flagged As Boolean
        Public FolderID As Long
        Public IsAlert As Boolean
    End Class

    Public Class StandInFolder
        Public UserID As String
        Public FolderID As Long
        Public Name As String
    End Class

    Public Class StandInAccountEntry
        Public UserID As String
        Public Description As String
        Public Amount As Double
        Public ItemID As String
        Public Time As DateTime
    End Class

    Public Class StandInStoreCategory
        Public CategoryID As Long
        Public Name As String
        Public Order As Integer
        Public Children As New List(Of StandInStoreCategory)
    End Class

    Public Class StandInStore
        Public UserID As String
        Public Name As String
        Public Categories As New List(Of StandInStoreCategory)
    End Class

    Public Class StandInSession
        Public SessionID As String
    End Class

    ''' <summary>Everything eBayStandIn.xml holds.</summary>
    <XmlRoot("eBayStandIn")>
    Public Class StandInState
        Public NextID As Long = 110000000001L
        Public Users As New List(Of StandInUser)
        Public Items As New List(Of StandInItem)
        Public Sales As New List(Of StandInSale)
        Public Feedback As New List(Of StandInFeedback)
        Public Messages As New List(Of StandInMessage)
        Public Folders As New List(Of StandInFolder)
        Public Account As New List(Of StandInAccountEntry)
        Public Stores As New List(Of StandInStore)
        Public Sessions As New List(Of StandInSession)
        Public Disputes As New List(Of String)
    End Class

    ''' <summary>The stand-in server: state, its file, site data, and the test hooks.</summary>
    Public Class StandIn
        Private Shared ReadOnly Gate As New Object
        Private Shared s_path As String
        Private Shared s_state As StandInState
        Private Shared s_site As XElement
        Private Shared ReadOnly Serializer As New XmlSerializer(GetType(StandInState))
        Private Shared s_pictures As Net.HttpListener
        ''' <summary>The port on 127.0.0.1 of the picture server.</summary>
        Public Const PicturePort As Integer = 8751
        Friend Changed As Boolean

        Public ReadOnly Property State As StandInState
            Get
                Return s_state
            End Get
        End Property

        ''' <summary>The state file; eBayStandIn.xml in the working folder unless set. Setting it drops the state read so far.</summary>
        Public Shared Property StatePath As String
            Get
                SyncLock Gate
                    If s_path Is Nothing Then s_path = Path.Combine(Environment.CurrentDirectory, "eBayStandIn.xml")
                    Return s_path
                End SyncLock
            End Get
            Set(ByVal value As String)
                SyncLock Gate
                    s_path = value
                    s_state = Nothing
                End SyncLock
            End Set
        End Property

        ''' <summary>Empties the marketplace and deletes its file.</summary>
        Public Shared Sub Reset()
            SyncLock Gate
                If File.Exists(StatePath) Then File.Delete(StatePath)
                s_state = New StandInState
            End SyncLock
        End Sub

        ''' <summary>Runs a request under the lock: loads the state at first use, settles ended auctions, saves after a change.</summary>
        Friend Shared Function Run(Of T)(ByVal body As Func(Of StandIn, T)) As T
            SyncLock Gate
                ServePictures()
                Dim s As New StandIn
                s.Load()
                s.Settle()
                Try
                    Return body(s)
                Finally
                    If s.Changed Then s.Save()
                End Try
            End SyncLock
        End Function

        Private Sub Load()
            If s_state IsNot Nothing Then Return
            If File.Exists(StatePath) Then
                Using r As New StreamReader(StatePath)
                    s_state = CType(Serializer.Deserialize(r), StandInState)
                End Using
                ToUtc(s_state, 0)
            Else
                s_state = New StandInState
            End If
        End Sub

        ''' <summary>The XML file gives its times back as local times; the state keeps UTC.</summary>
        Private Shared Sub ToUtc(ByVal o As Object, ByVal depth As Integer)
            If o Is Nothing OrElse depth > 8 OrElse Not o.GetType.Namespace.StartsWith("eBay.Service") Then Return
            If TypeOf o Is IEnumerable Then
                For Each x As Object In CType(o, IEnumerable)
                    ToUtc(x, depth + 1)
                Next
                Return
            End If
            For Each f As Reflection.FieldInfo In o.GetType.GetFields
                If f.FieldType Is GetType(DateTime) Then f.SetValue(o, CDate(f.GetValue(o)).ToUniversalTime) Else If Not f.FieldType.IsValueType Then ToUtc(f.GetValue(o), depth + 1)
            Next
            For Each p As Reflection.PropertyInfo In o.GetType.GetProperties
                If p.GetIndexParameters.Length > 0 Then Continue For
                If p.PropertyType Is GetType(DateTime) Then p.SetValue(o, CDate(p.GetValue(o, Nothing)).ToUniversalTime, Nothing) Else If Not p.PropertyType.IsValueType Then ToUtc(p.GetValue(o, Nothing), depth + 1)
            Next
        End Sub

        Private Sub Save()
            Dim tmp As String = StatePath & ".tmp"
            Using w As New StreamWriter(tmp)
                Serializer.Serialize(w, s_state)
            End Using
            If File.Exists(StatePath) Then File.Delete(StatePath)
            File.Move(tmp, StatePath)
        End Sub

        ''' <summary>An auction whose end time has passed goes to its highest bidder when the bid meets the reserve.</summary>
        Private Sub Settle()
            For Each si As StandInItem In s_state.Items
                If si.Bids.Count = 0 OrElse Not HasEnded(si) Then Continue For
                If s_state.Sales.Exists(Function(x) x.ItemID = si.Item.ItemID) Then Continue For
                Dim top As StandInBid = si.Bids.OrderByDescending(Function(b) b.Amount).First
                If si.Item.ReservePrice IsNot Nothing AndAlso top.Amount < si.Item.ReservePrice.Value Then Continue For
                ' The winner pays their own top bid, unlike eBay, where the winning price comes
                ' from proxy bidding rather than from the high bidder's maximum.
                AddSale(si, top.Bidder, 1, top.Amount)
            Next
        End Sub

        ' ---- site data ----

        ''' <summary>SiteData.xml beside this library.</summary>
        Public Shared ReadOnly Property SiteData As XElement
            Get
                SyncLock Gate
                    If s_site Is Nothing Then
                        Dim dir As String = Path.GetDirectoryName(GetType(StandIn).Assembly.Location)
                        s_site = XElement.Load(Path.Combine(dir, "SiteData.xml"))
                    End If
                    Return s_site
                End SyncLock
            End Get
        End Property

        Friend Shared Function Attr(ByVal e As XElement, ByVal name As String) As String
            Dim a As XAttribute = e.Attribute(name)
            Return If(a Is Nothing, "", a.Value)
        End Function

        Friend Shared Function Num(ByVal e As XElement, ByVal name As String) As Double
            Dim s As String = Attr(e, name)
            Return If(s = "", 0, Double.Parse(s, Globalization.CultureInfo.InvariantCulture))
        End Function

        Friend Shared Function CategoryNode(ByVal id As String) As XElement
            Return SiteData.Element("Categories").Descendants("Category").FirstOrDefault(Function(c) Attr(c, "id") = id)
        End Function

        ' ---- ids, users, items ----

        Friend Function NewID() As String
            Changed = True
            s_state.NextID += 1
            Return (s_state.NextID - 1).ToString
        End Function

        Friend Function User(ByVal userId As String) As StandInUser
            Dim u As StandInUser = s_state.Users.Find(Function(x) String.Equals(x.UserID, userId, StringComparison.OrdinalIgnoreCase))
            ' An unknown user ID is silently created as a new user with a made-up address. eBay
            ' does not do this: it answers an unknown user ID with an error.
            If u Is Nothing AndAlso Not String.IsNullOrEmpty(userId) Then
                u = New StandInUser With {.UserID = userId, .Email = userId & "@example.invalid", .Registered = DateTime.UtcNow}
                s_state.Users.Add(u)
                Changed = True
            End If
            Return u
        End Function

        Friend Function FindItem(ByVal itemId As String) As StandInItem
            Dim si As StandInItem = s_state.Items.Find(Function(x) x.Item.ItemID = itemId)
            If si Is Nothing Then Throw New ApiException("Item " & itemId & " does not exist.")
            Return si
        End Function

        Friend Function FindSale(ByVal itemId As String, ByVal transactionId As String) As StandInSale
            ' An empty transaction ID matches the first sale of the item, so for a multi-quantity
            ' listing the sale returned depends on the order in which sales were added.
            Dim s As StandInSale = s_state.Sales.Find(Function(x) x.ItemID = itemId AndAlso (String.IsNullOrEmpty(transactionId) OrElse x.TransactionID = transactionId))
            If s Is Nothing Then Throw New ApiException("Transaction " & transactionId & " of item " & itemId & " does not exist.")
            Return s
        End Function

        Friend Shared Function HasEnded(ByVal si As StandInItem) As Boolean
            Return si.Ended OrElse si.Item.ListingDetails.EndTime <= DateTime.UtcNow OrElse QuantitySold(si) >= Math.Max(1, si.Item.Quantity)
        End Function

        Friend Shared Function QuantitySold(ByVal si As StandInItem) As Integer
            Return s_state.Sales.Where(Function(x) x.ItemID = si.Item.ItemID).Sum(Function(x) x.Quantity)
        End Function

        Friend Shared Function Price(ByVal si As StandInItem) As Double
            ' The current price is simply the highest bid amount, unlike eBay, where proxy bidding
            ' sets it to the second-highest bid plus one increment, capped at the top bid.
            If si.Bids.Count > 0 Then Return si.Bids.Max(Function(b) b.Amount)
            Return If(si.Item.StartPrice Is Nothing, 0, si.Item.StartPrice.Value)
        End Function

        Friend Shared Function Amount(ByVal value As Double, ByVal currency As CurrencyCodeType) As AmountType
            Return New AmountType With {.Value = Math.Round(value, 2), .currencyID = currency}
        End Function

        Friend Shared Function Clone(Of T)(ByVal o As T) As T
            If o Is Nothing Then Return Nothing
            Dim xs As New XmlSerializer(GetType(T))
            Using ms As New MemoryStream
                xs.Serialize(ms, o)
                ms.Position = 0
                Return CType(xs.Deserialize(ms), T)
            End Using
        End Function

        ''' <summary>Sets each xxxSpecified flag whose value is set, so the value survives the XML file.</summary>
        Friend Shared Sub MarkSpecified(ByVal o As Object, Optional ByVal depth As Integer = 0)
            If o Is Nothing OrElse depth > 6 Then Return
            Dim t As Type = o.GetType
            If t.Namespace <> "eBay.Service.Core.Soap" Then Return
            If TypeOf o Is IEnumerable Then
                For Each x As Object In CType(o, IEnumerable)
                    MarkSpecified(x, depth + 1)
                Next
                Return
            End If
            For Each p As Reflection.PropertyInfo In t.GetProperties
                Dim v As Object = p.GetValue(o, Nothing)
                Dim flag As Reflection.PropertyInfo = t.GetProperty(p.Name & "Specified")
                If flag IsNot Nothing AndAlso v IsNot Nothing AndAlso Not v.Equals(Activator.CreateInstance(p.PropertyType)) Then
                    flag.SetValue(o, True, Nothing)
                ElseIf v IsNot Nothing AndAlso Not p.PropertyType.IsValueType AndAlso p.PropertyType IsNot GetType(String) Then
                    MarkSpecified(v, depth + 1)
                End If
            Next
        End Sub

        ''' <summary>The item as the server answers it: the stored listing plus its live status.</summary>
        Friend Function View(ByVal si As StandInItem) As ItemType
            Dim it As ItemType = Clone(si.Item)
            Dim cur As CurrencyCodeType = it.Currency
            Dim sold As Integer = QuantitySold(si)
            Dim ended As Boolean = HasEnded(si)
            Dim top As StandInBid = si.Bids.OrderByDescending(Function(b) b.Amount).FirstOrDefault
            it.Seller = UserView(si.Seller)
            it.SellingStatus = New SellingStatusType With {
                .CurrentPrice = Amount(Price(si), cur), .BidCount = si.Bids.Count, .BidCountSpecified = True,
                .BidIncrement = Amount(If(Price(si) < 10, 0.5, 1), cur),
                .QuantitySold = sold, .QuantitySoldSpecified = True,
                .ListingStatus = If(ended, If(sold > 0, ListingStatusCodeType.Completed, ListingStatusCodeType.Ended), ListingStatusCodeType.Active),
                .ListingStatusSpecified = True,
                .HighBidder = If(top Is Nothing, Nothing, UserView(top.Bidder)),
                .ReserveMet = it.ReservePrice Is Nothing OrElse Price(si) >= it.ReservePrice.Value, .ReserveMetSpecified = True,
                .SecondChanceEligible = ended AndAlso si.Bids.Count > 1, .SecondChanceEligibleSpecified = True}
            it.ListingDetails.StartTimeSpecified = True
            it.ListingDetails.EndTimeSpecified = True
            ' As eBay's server does, the first picture is the gallery picture of a listing that names none.
            If it.PictureDetails IsNot Nothing AndAlso String.IsNullOrEmpty(it.PictureDetails.GalleryURL) AndAlso it.PictureDetails.PictureURL IsNot Nothing AndAlso it.PictureDetails.PictureURL.Count > 0 Then it.PictureDetails.GalleryURL = it.PictureDetails.PictureURL(0)
            it.ListingDetails.HasUnansweredQuestions = s_state.Messages.Exists(Function(m) m.ItemID = it.ItemID AndAlso m.MessageType = MessageTypeCodeType.AskSellerQuestion AndAlso Not m.Answered)
            Dim left As TimeSpan = si.Item.ListingDetails.EndTime - DateTime.UtcNow
            If left < TimeSpan.Zero OrElse ended Then left = TimeSpan.Zero
            it.TimeLeft = Xml.XmlConvert.ToString(New TimeSpan(left.Days, left.Hours, left.Minutes, left.Seconds))
            it.QuantityAvailable = Math.Max(0, it.Quantity - sold) : it.QuantityAvailableSpecified = True
            it.QuantitySpecified = True
            it.ListingTypeSpecified = True
            it.WatchCount = s_state.Users.Where(Function(u) u.Watch.Contains(it.ItemID)).Count : it.WatchCountSpecified = True
            it.QuestionCount = s_state.Messages.Where(Function(m) m.ItemID = it.ItemID AndAlso m.MessageType = MessageTypeCodeType.AskSellerQuestion).Count
            it.QuestionCountSpecified = True
            it.TotalQuestionCount = it.QuestionCount : it.TotalQuestionCountSpecified = True
            Return it
        End Function

        Friend Function UserView(ByVal userId As String) As UserType
            Dim u As StandInUser = User(userId)
            If u Is Nothing Then Return Nothing
            Dim pos As Integer = s_state.Feedback.Where(Function(f) f.ToUser = u.UserID AndAlso f.CommentType = CommentTypeCodeType.Positive).Select(Function(f) f.FromUser).Distinct.Count
            Dim neg As Integer = s_state.Feedback.Where(Function(f) f.ToUser = u.UserID AndAlso f.CommentType = CommentTypeCodeType.Negative).Select(Function(f) f.FromUser).Distinct.Count
            ' Good standing and Confirmed status are fixed values here, whatever the user has
            ' done; eBay reports each account's actual standing and status.
            Return New UserType With {.UserID = u.UserID, .Email = u.Email, .FeedbackScore = pos - neg, .FeedbackScoreSpecified = True,
                .UniquePositiveFeedbackCount = pos, .UniquePositiveFeedbackCountSpecified = True,
                .UniqueNegativeFeedbackCount = neg, .UniqueNegativeFeedbackCountSpecified = True,
                .RegistrationDate = u.Registered, .RegistrationDateSpecified = True,
                .eBayGoodStanding = True, .eBayGoodStandingSpecified = True,
                .Status = UserStatusCodeType.Confirmed, .StatusSpecified = True}
        End Function

        Friend Function TransactionView(ByVal s As StandInSale, Optional ByVal withOrder As Boolean = True) As TransactionType
            Dim si As StandInItem = FindItem(s.ItemID)
            Dim cur As CurrencyCodeType = si.Item.Currency
            Dim t As New TransactionType With {.TransactionID = s.TransactionID, .Item = View(si),
                .QuantityPurchased = s.Quantity, .QuantityPurchasedSpecified = True,
                .TransactionPrice = Amount(s.Price, cur), .AmountPaid = Amount(If(s.Paid, s.Price * s.Quantity + s.ShippingCost, 0), cur),
                .TotalPrice = Amount(s.Price * s.Quantity, cur),
                .CreatedDate = s.Created, .CreatedDateSpecified = True,
                .BuyerPaidStatus = If(s.Paid, PaidStatusCodeType.MarkedAsPaid, PaidStatusCodeType.NotPaid), .BuyerPaidStatusSpecified = True,
                .ShippingServiceSelected = New ShippingServiceOptionsType With {.ShippingService = s.ShippingService, .ShippingServiceCost = Amount(s.ShippingCost, cur)},
                .ShippingDetails = si.Item.ShippingDetails}
            If s.Paid Then t.PaidTime = s.PaidTime : t.PaidTimeSpecified = True
            If s.Shipped Then t.ShippedTime = s.ShippedTime : t.ShippedTimeSpecified = True
            t.Buyer = UserView(s.Buyer)
            ' The shipping address holds only what the sale record holds. Street, Street2 and
            ' Phone are always empty, and by default the name is the buyer's user ID.
            t.Buyer.BuyerInfo = New BuyerType With {.ShippingAddress = Address(s)}
            t.Status = New TransactionStatusType With {
                .CheckoutStatus = If(s.CheckoutComplete, CheckoutStatusCodeType.CheckoutComplete, CheckoutStatusCodeType.CheckoutIncomplete), .CheckoutStatusSpecified = True,
                .CompleteStatus = If(s.CheckoutComplete, CompleteStatusCodeType.Complete, CompleteStatusCodeType.Incomplete), .CompleteStatusSpecified = True,
                .eBayPaymentStatus = PaymentStatusCodeType.NoPaymentFailure, .eBayPaymentStatusSpecified = True,
                .LastTimeModified = s.Modified, .LastTimeModifiedSpecified = True,
                .PaymentMethodUsed = s.PaymentMethod, .PaymentMethodUsedSpecified = True,
                .BuyerSelectedShipping = s.ShippingService <> "", .BuyerSelectedShippingSpecified = True}
            Dim left As StandInFeedback = s_state.Feedback.Find(Function(f) f.TransactionID = s.TransactionID AndAlso f.FromUser = si.Seller)
            Dim got As StandInFeedback = s_state.Feedback.Find(Function(f) f.TransactionID = s.TransactionID AndAlso f.FromUser = s.Buyer)
            If left IsNot Nothing Then t.FeedbackLeft = New FeedbackInfoType With {.CommentType = left.CommentType}
            If got IsNot Nothing Then t.FeedbackReceived = New FeedbackInfoType With {.CommentType = got.CommentType}
            If withOrder Then t.ContainingOrder = OrderView(s, False)
            Return t
        End Function

        Friend Shared Function Address(ByVal s As StandInSale) As AddressType
            Return New AddressType With {.Name = If(s.ShipToName, s.Buyer), .Street = "", .Street1 = s.ShipToStreet, .Street2 = "",
                .CityName = s.ShipToCity, .StateOrProvince = s.ShipToState, .PostalCode = s.ShipToPostalCode,
                .Country = s.ShipToCountry, .CountrySpecified = True, .CountryName = s.ShipToCountry.ToString, .Phone = "",
                .AddressOwner = AddressOwnerCodeType.eBay, .AddressOwnerSpecified = True}
        End Function

        ''' <summary>Each sale stands as its own order, ID "ItemID-TransactionID".</summary>
        Friend Function OrderView(ByVal s As StandInSale, Optional ByVal withTransactions As Boolean = True) As OrderType
            Dim si As StandInItem = FindItem(s.ItemID)
            Dim cur As CurrencyCodeType = si.Item.Currency
            ' Because every sale becomes an order of its own, two purchases by one buyer never
            ' combine into one order, unlike eBay's combined orders.
            Dim o As New OrderType With {.OrderID = s.ItemID & "-" & s.TransactionID, .BuyerUserID = s.Buyer,
                .OrderStatus = If(s.CheckoutComplete, OrderStatusCodeType.Completed, OrderStatusCodeType.Active), .OrderStatusSpecified = True,
                .CreatedTime = s.Created, .CreatedTimeSpecified = True,
                .CreatingUserRole = TradingRoleCodeType.Buyer, .CreatingUserRoleSpecified = True,
                .Subtotal = Amount(s.Price * s.Quantity, cur), .Total = Amount(s.Price * s.Quantity + s.ShippingCost, cur),
                .AmountPaid = Amount(If(s.Paid, s.Price * s.Quantity + s.ShippingCost, 0), cur),
                .AdjustmentAmount = Amount(0, cur), .AmountSaved = Amount(0, cur),
                .PaymentMethods = si.Item.PaymentMethods, .SellerEmail = User(si.Seller).Email,
                .ShippingAddress = Address(s), .ShippingDetails = si.Item.ShippingDetails,
                .ShippingServiceSelected = New ShippingServiceOptionsType With {.ShippingService = s.ShippingService, .ShippingServiceCost = Amount(s.ShippingCost, cur)}}
            o.CheckoutStatus = New CheckoutStatusType With {
                .Status = If(s.CheckoutComplete, CompleteStatusCodeType.Complete, CompleteStatusCodeType.Incomplete), .StatusSpecified = True,
                .eBayPaymentStatus = PaymentStatusCodeType.NoPaymentFailure, .eBayPaymentStatusSpecified = True,
                .LastModifiedTime = s.Modified, .LastModifiedTimeSpecified = True,
                .PaymentMethod = s.PaymentMethod, .PaymentMethodSpecified = True}
            If withTransactions Then
                o.TransactionArray = New TransactionTypeCollection
                o.TransactionArray.Add(TransactionView(s, False))
            End If
            Return o
        End Function

        Friend Function AddSale(ByVal si As StandInItem, ByVal buyer As String, ByVal quantity As Integer, ByVal unitPrice As Double) As StandInSale
            Dim now As DateTime = DateTime.UtcNow
            Dim s As New StandInSale With {.TransactionID = NewID(), .ItemID = si.Item.ItemID, .Buyer = User(buyer).UserID,
                .Quantity = quantity, .Price = unitPrice, .Created = now, .Modified = now, .ShipToName = buyer, .ShipToCountry = si.Item.Country,
                .ShippingService = "", .PaymentMethod = BuyerPaymentMethodCodeType.None}
            Dim opts As ShippingServiceOptionsTypeCollection = If(si.Item.ShippingDetails Is Nothing, Nothing, si.Item.ShippingDetails.ShippingServiceOptions)
            If opts IsNot Nothing AndAlso opts.Count > 0 Then
                s.ShippingService = opts(0).ShippingService
                If opts(0).ShippingServiceCost IsNot Nothing Then s.ShippingCost = opts(0).ShippingServiceCost.Value
            End If
            s_state.Sales.Add(s)
            si.Modified = now
            Dim fv As XElement = SiteData.Element("Fees").Element("FinalValue")
            ' The final value fee is one flat percent of the sale price taken from SiteData.xml;
            ' shipping and category-specific rates play no part in it, unlike eBay's fee schedule.
            s_state.Account.Add(New StandInAccountEntry With {.UserID = si.Seller, .Description = "Final Value Fee", .ItemID = si.Item.ItemID, .Time = now,
                .Amount = Math.Round(unitPrice * quantity * Num(fv, "percent") / 100, 2)})
            Changed = True
            Return s
        End Function

        ' ---- listing ----

        ''' <summary>The errors a listing has: required fields and site data.</summary>
        Friend Shared Function Check(ByVal it As ItemType) As List(Of String)
            Dim errs As New List(Of String)
            ' Only title, category, start price, duration and quantity are validated. eBay rejects
            ' listings for many more reasons, such as missing required item specifics, shipping or
            ' return policy, so a listing accepted here may still fail on eBay.
            If it Is Nothing Then errs.Add("No item was sent.") : Return errs
            If String.IsNullOrEmpty(it.Title) OrElse it.Title.Trim = "" Then errs.Add("A title is required.")
            If it.Title IsNot Nothing AndAlso it.Title.Length > 80 Then errs.Add("The title is longer than 80 characters.")
            If it.PrimaryCategory Is Nothing OrElse String.IsNullOrEmpty(it.PrimaryCategory.CategoryID) Then
                errs.Add("A category is required.")
            Else
                Dim c As XElement = CategoryNode(it.PrimaryCategory.CategoryID)
                If c Is Nothing Then
                    errs.Add("Category " & it.PrimaryCategory.CategoryID & " does not exist.")
                ElseIf c.Elements("Category").Any Then
                    errs.Add("Category " & it.PrimaryCategory.CategoryID & " is not a leaf category.")
                End If
            End If
            If it.StartPrice Is Nothing OrElse it.StartPrice.Value <= 0 Then errs.Add("A start price above zero is required.")
            Dim days As Integer
            If String.IsNullOrEmpty(it.ListingDuration) Then
                errs.Add("A listing duration is required.")
            ElseIf it.ListingDuration <> "GTC" AndAlso Not Integer.TryParse(it.ListingDuration.Replace("Days_", ""), days) Then
                errs.Add("Listing duration " & it.ListingDuration & " is not valid.")
            End If
            If it.Quantity < 0 Then errs.Add("The quantity cannot be negative.")
            Return errs
        End Function

        ''' <summary>The fees a listing costs, from the fee table; ListingFee is their total.</summary>
        Friend Shared Function Fees(ByVal it As ItemType) As FeeTypeCollection
            Dim t As XElement = SiteData.Element("Fees")
            Dim cur As CurrencyCodeType = it.Currency
            Dim price As Double = If(it.StartPrice Is Nothing, 0, it.StartPrice.Value)
            Dim list As New FeeTypeCollection
            Dim ins As Double = 0
            For Each band As XElement In t.Elements("Insertion")
                ins = Num(band, "fee")
                If price <= Num(band, "upTo") Then Exit For
            Next
            list.Add(New FeeType With {.Name = "InsertionFee", .Fee = Amount(ins, cur)})
            If it.ListingEnhancement IsNot Nothing Then
                For Each en As ListingEnhancementsCodeType In it.ListingEnhancement
                    Dim u As XElement = t.Elements("Upgrade").FirstOrDefault(Function(x) Attr(x, "name") = en.ToString)
                    If u IsNot Nothing Then list.Add(New FeeType With {.Name = Attr(u, "fee-name"), .Fee = Amount(Num(u, "fee"), cur)})
                Next
            End If
            If it.PictureDetails IsNot Nothing AndAlso it.PictureDetails.GalleryType <> GalleryTypeCodeType.None Then
                Dim g As XElement = t.Elements("Upgrade").FirstOrDefault(Function(x) Attr(x, "name") = it.PictureDetails.GalleryType.ToString)
                If g IsNot Nothing Then list.Add(New FeeType With {.Name = Attr(g, "fee-name"), .Fee = Amount(Num(g, "fee"), cur)})
            End If
            If it.ReservePrice IsNot Nothing AndAlso it.ReservePrice.Value > 0 Then
                Dim r As XElement = t.Element("Reserve")
                list.Add(New FeeType With {.Name = "ReserveFee", .Fee = Amount(Math.Max(Num(r, "min"), it.ReservePrice.Value * Num(r, "percent") / 100), cur)})
            End If
            If it.BuyItNowPrice IsNot Nothing AndAlso it.BuyItNowPrice.Value > 0 Then
                list.Add(New FeeType With {.Name = "BuyItNowFee", .Fee = Amount(Num(t.Element("BuyItNow"), "fee"), cur)})
            End If
            list.Add(New FeeType With {.Name = "ListingFee", .Fee = Amount(list.Sum(Function(f) f.Fee.Value), cur)})
            Return list
        End Function

        ''' <summary>Stores a new listing for the seller; writes its ItemID, start and end time into the item given.</summary>
        Friend Function Publish(ByVal seller As String, ByVal it As ItemType, ByVal pictures As StringCollection) As FeeTypeCollection
            Dim errs As List(Of String) = Check(it)
            If errs.Count > 0 Then Throw New ApiException(errs)
            If String.IsNullOrEmpty(seller) Then Throw New ApiException("No user is signed in.")
            If pictures IsNot Nothing AndAlso pictures.Count > 0 Then
                If it.PictureDetails Is Nothing Then it.PictureDetails = New PictureDetailsType
                If it.PictureDetails.PictureURL Is Nothing Then it.PictureDetails.PictureURL = New StringCollection
                For Each f As String In pictures
                    it.PictureDetails.PictureURL.Add(StorePicture(f))
                Next
            End If
            Dim now As DateTime = DateTime.UtcNow
            it.ItemID = NewID()
            Dim days As Integer = 30
            ' A GTC listing simply ends 30 days after publishing here and is never renewed,
            ' whereas eBay renews such listings every 30 days until they sell or are ended.
            If it.ListingDuration <> "GTC" Then days = Integer.Parse(it.ListingDuration.Replace("Days_", ""))
            If it.ListingDetails Is Nothing Then it.ListingDetails = New ListingDetailsType
            it.ListingDetails.StartTime = now
            it.ListingDetails.EndTime = now.AddDays(days)
            ' This view URL points at a host that does not resolve, so opening it in a browser
            ' always fails, unlike the real listing page eBay returns.
            it.ListingDetails.ViewItemURL = "http://cgi.ebay.invalid/ws/eBayISAPI.dll?ViewItem&item=" & it.ItemID
            If it.Quantity = 0 Then it.Quantity = 1
            MarkSpecified(it)
            Dim stored As ItemType = Clone(it)
            ToUtc(stored, 0)
            s_state.Items.Add(New StandInItem With {.Seller = User(seller).UserID, .Item = stored, .Modified = now})
            Dim result As FeeTypeCollection = Fees(it)
            ' The account entry records the ListingFee total (the last fee in the list) under the
            ' description Insertion Fee, whereas eBay itemises each fee separately.
            s_state.Account.Add(New StandInAccountEntry With {.UserID = seller, .Description = "Insertion Fee", .ItemID = it.ItemID, .Time = now, .Amount = result.Last.Fee.Value})
            Changed = True
            Return result
        End Function

        ''' <summary>Keeps a copy of a local picture in eBayStandInPictures beside the state file and answers its URL on the picture server.</summary>
        Friend Shared Function StorePicture(ByVal localFile As String) As String
            If Not File.Exists(localFile) Then Throw New ApiException("Picture file " & localFile & " does not exist.")
            Directory.CreateDirectory(PictureFolder)
            Dim name As String = Guid.NewGuid.ToString("N") & Path.GetExtension(localFile)
            File.Copy(localFile, Path.Combine(PictureFolder, name))
            ' Picture URLs point at the local picture server, so they only work on this machine
            ' while the program runs, unlike URLs hosted by eBay Picture Services.
            Return "http://127.0.0.1:" & PicturePort & "/" & name
        End Function

        Private Shared ReadOnly Property PictureFolder As String
            Get
                Return Path.Combine(Path.GetDirectoryName(Path.GetFullPath(StatePath)), "eBayStandInPictures")
            End Get
        End Property

        ''' <summary>Serves the kept pictures over http on 127.0.0.1, as eBay's picture service hosts them; started at the first call.</summary>
        Private Shared Sub ServePictures()
            If s_pictures IsNot Nothing Then Return
            s_pictures = New Net.HttpListener
            s_pictures.Prefixes.Add("http://127.0.0.1:" & PicturePort & "/")
            s_pictures.Start()
            Dim serve As New Threading.Thread(Sub()
                                                  Do
                                                      Dim ctx As Net.HttpListenerContext = s_pictures.GetContext
                                                      Dim f As String = Path.Combine(PictureFolder, Path.GetFileName(ctx.Request.Url.AbsolutePath))
                                                      Try
                                                          If File.Exists(f) Then
                                                              Dim data() As Byte = File.ReadAllBytes(f)
                                                              ctx.Response.OutputStream.Write(data, 0, data.Length)
                                                          Else
                                                              ctx.Response.StatusCode = 404
                                                          End If
                                                          ctx.Response.Close()
                                                      Catch ex As Exception
                                                          ' The caller went away before the answer was written.
                                                      End Try
                                                  Loop
                                              End Sub) With {.IsBackground = True}
            serve.Start()
        End Sub

        Friend Shared Function Page(Of T)(ByVal all As IList(Of T), ByVal p As PaginationType, ByVal defaultPerPage As Integer, ByRef result As PaginationResultType) As List(Of T)
            Dim per As Integer = defaultPerPage
            Dim num As Integer = 1
            If p IsNot Nothing Then
                If p.EntriesPerPage > 0 Then per = p.EntriesPerPage
                If p.PageNumber > 0 Then num = p.PageNumber
            End If
            result = New PaginationResultType With {.TotalNumberOfEntries = all.Count, .TotalNumberOfPages = CInt(Math.Ceiling(all.Count / per)), .TotalNumberOfPagesSpecified = True}
            Return all.Skip((num - 1) * per).Take(per).ToList
        End Function

        ' ---- token lookup ----

        Friend Shared Function UserForToken(ByVal token As String) As String
            If String.IsNullOrEmpty(token) Then Return ""
            Return Run(Function(s)
                           ' TokenExpires is never consulted, so an expired token still resolves
                           ' to its user. eBay rejects expired tokens.
                           Dim u As StandInUser = s_state.Users.Find(Function(x) x.Token = token)
                           Return If(u Is Nothing, "", u.UserID)
                       End Function)
        End Function

        ' ---- test hooks: what buyers and the site do ----

        ''' <summary>A buyer buys quantity of the item at its current price (checkout not yet complete). Returns the TransactionID.</summary>
        Public Shared Function AddPurchase(ByVal itemId As String, ByVal buyer As String, Optional ByVal quantity As Integer = 1) As String
            Return Run(Function(s)
                           Dim si As StandInItem = s.FindItem(itemId)
                           Dim p As Double = If(si.Item.BuyItNowPrice IsNot Nothing AndAlso si.Item.BuyItNowPrice.Value > 0, si.Item.BuyItNowPrice.Value, Price(si))
                           Return s.AddSale(si, buyer, quantity, p).TransactionID
                       End Function)
        End Function

        ''' <summary>A bidder bids amount on the item.</summary>
        Public Shared Sub AddBid(ByVal itemId As String, ByVal bidder As String, ByVal amount As Double)
            Run(Function(s) s.Bid(s.FindItem(itemId), bidder, amount, 1))
        End Sub

        Friend Function Bid(ByVal si As StandInItem, ByVal bidder As String, ByVal amount As Double, ByVal quantity As Integer) As Boolean
            If HasEnded(si) Then Throw New ApiException("The listing has ended.")
            ' A bid need only exceed the current price (or equal it as the first bid). eBay
            ' requires at least the current price plus one increment, and it rejects a seller
            ' bidding on their own listing; neither rule is enforced here.
            If amount < Price(si) OrElse (si.Bids.Count > 0 AndAlso amount <= Price(si)) Then Throw New ApiException("The bid is lower than the current price.")
            ' The bid is recorded at face value with no proxy maximum, so a later, higher bid just
            ' becomes the new price.
            si.Bids.Add(New StandInBid With {.Bidder = User(bidder).UserID, .Amount = amount, .Quantity = quantity, .Time = DateTime.UtcNow})
            si.Modified = DateTime.UtcNow
            Changed = True
            Return True
        End Function

        ''' <summary>A member asks the seller a question about the item. Returns the MessageID.</summary>
        Public Shared Function AddQuestion(ByVal itemId As String, ByVal sender As String, ByVal subject As String, ByVal body As String) As String
            Return Run(Function(s)
                           Dim si As StandInItem = s.FindItem(itemId)
                           Return s.AddMessage(sender, si.Seller, subject, body, itemId, MessageTypeCodeType.AskSellerQuestion, "")
                       End Function)
        End Function

        ''' <summary>A message (or, with isAlert, an eBay alert) arrives in the recipient's inbox. Returns its ID.</summary>
        Public Shared Function AddMessage(ByVal recipient As String, ByVal sender As String, ByVal subject As String, ByVal text As String, Optional ByVal itemId As String = "", Optional ByVal isAlert As Boolean = False) As String
            Return Run(Function(s)
                           Dim id As String = s.AddMessage(sender, recipient, subject, text, itemId, MessageTypeCodeType.ContactTransactionPartner, "")
                           s_state.Messages.Last.IsAlert = isAlert
                           Return id
                       End Function)
        End Function

        Friend Function AddMessage(ByVal sender As String, ByVal recipient As String, ByVal subject As String, ByVal body As String, ByVal itemId As String, ByVal type As MessageTypeCodeType, ByVal parentId As String) As String
            Dim m As New StandInMessage With {.MessageID = NewID(), .Sender = sender, .Recipient = recipient, .Subject = subject, .Body = body,
                .ItemID = itemId, .MessageType = type, .ParentID = parentId, .Created = DateTime.UtcNow}
            s_state.Messages.Add(m)
            Changed = True
            Return m.MessageID
        End Function

        ''' <summary>Moves an item's end time (an item past its end time without a sale counts as unsold).</summary>
        Public Shared Sub SetEndTime(ByVal itemId As String, ByVal endTimeUtc As DateTime)
            Run(Function(s)
                    Dim si As StandInItem = s.FindItem(itemId)
                    si.Item.ListingDetails.EndTime = endTimeUtc.ToUniversalTime
                    si.Modified = DateTime.UtcNow
                    s.Changed = True
                    Return True
                End Function)
        End Sub

        ''' <summary>Another seller lists an item (for searching, watching and bidding). Returns the ItemID.</summary>
        Public Shared Function AddListing(ByVal seller As String, ByVal item As ItemType) As String
            Run(Function(s) s.Publish(seller, item, Nothing))
            Return item.ItemID
        End Function

        ''' <summary>Gives a seller a store with custom categories ("Name" or "Parent/Child" paths).</summary>
        Public Shared Sub SetStore(ByVal seller As String, ByVal storeName As String, ByVal ParamArray categoryPaths As String())
            Run(Function(s)
                    s_state.Stores.RemoveAll(Function(x) x.UserID = seller)
                    Dim st As New StandInStore With {.UserID = seller, .Name = storeName}
                    Dim n As Long = 0
                    For Each p As String In categoryPaths
                        Dim list As List(Of StandInStoreCategory) = st.Categories
                        For Each part As String In p.Split("/"c)
                            Dim c As StandInStoreCategory = list.Find(Function(x) x.Name = part)
                            If c Is Nothing Then
                                n += 1
                                ' Store category IDs are numbered from 1 for each store and are
                                ' assigned again whenever SetStore runs, so IDs kept from an
                                ' earlier call may point at a different category.
                                c = New StandInStoreCategory With {.CategoryID = n, .Name = part, .Order = list.Count + 1}
                                list.Add(c)
                            End If
                            list = c.Children
                        Next
                    Next
                    s_state.Stores.Add(st)
                    s.Changed = True
                    Return True
                End Function)
        End Sub
    End Class

End Namespace
