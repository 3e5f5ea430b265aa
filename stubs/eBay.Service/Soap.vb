' Replaces eBay's .NET SDK for this program (DalriRa): the SDK's data types, collections and enums
' that the program's files use, in the SDK's namespace. Written from the program's callers.
Imports System.Xml.Serialization

Namespace eBay.Service.Core.Soap

    ''' <summary>Base of the SDK's typed collections: a plain list.</summary>
    Public Class SdkCollection(Of T)
        Inherits List(Of T)
        ' ToArray()(index): the program writes coll.ToArray(0), which System.Linq's ToArray would otherwise make ambiguous.
        Public Overloads Function ToArray(ByVal index As Integer) As T
            Return Me(index)
        End Function
    End Class

    ''' <summary>
    ''' Only Errors, Ack and Timestamp of the SDK's response base are kept here. The SDK class also
    ''' reports members such as Version and Build, which this stub does not have.
    ''' </summary>
    Public Class AbstractResponseType
        Public Property Errors As New ErrorTypeCollection
        Public Property [Ack] As AckCodeType
        Public Property [Timestamp] As DateTime
    End Class

    Public Class AccountEntryType
        Public Property [Description] As String
        Public Property [Date] As DateTime
        Public Property [GrossDetailAmount] As AmountType
        Public Property [ItemID] As String
    End Class

    Public Class AddMemberMessagesAAQToBidderRequestContainerType
        Public Property [ItemID] As String
        Public Property [MemberMessage] As MemberMessageType
    End Class

    Public Class AddressType
        Public Property [AddressOwner] As AddressOwnerCodeType
        Public Property [AddressOwnerSpecified] As Boolean
        Public Property [AddressRecordType] As AddressRecordTypeCodeType
        Public Property [AddressRecordTypeSpecified] As Boolean
        Public Property [CityName] As String
        Public Property [Country] As CountryCodeType
        Public Property [CountryName] As String
        Public Property [CountrySpecified] As Boolean
        Public Property [Name] As String
        Public Property [Phone] As String
        Public Property [PostalCode] As String
        Public Property [StateOrProvince] As String
        Public Property [Street] As String
        Public Property [Street1] As String
        Public Property [Street2] As String
    End Class

    Public Class AmountType
        Public Property [currencyID] As CurrencyCodeType
        Public Property [Value] As Double
    End Class

    Public Class AttributeSetType
        Public Property [Attribute] As AttributeTypeCollection
        Public Property [attributeSetID] As Integer
    End Class

    Public Class AttributeType
        Public Property [attributeID] As Integer
        Public Property [attributeLabel] As String
        Public Property [Value] As ValTypeCollection
    End Class

    Public Class BestOfferDetailsType
        Public Property [BestOfferEnabled] As Boolean
    End Class

    Public Class BuyerType
        Public Property [ShippingAddress] As AddressType
    End Class

    Public Class CalculatedShippingRateType
        Public Property [MeasurementUnit] As MeasurementSystemCodeType
        Public Property [OriginatingPostalCode] As String
        Public Property [PackageDepth] As MeasureType
        Public Property [PackageLength] As MeasureType
        Public Property [PackageWidth] As MeasureType
        Public Property [PackagingHandlingCosts] As AmountType
        Public Property [ShippingIrregular] As Boolean
        Public Property [ShippingIrregularSpecified] As Boolean
        Public Property [ShippingPackage] As ShippingPackageCodeType
        Public Property [ShippingPackageSpecified] As Boolean
        Public Property [WeightMajor] As MeasureType
        Public Property [WeightMinor] As MeasureType
    End Class

    Public Class CategoryFeatureType
        Public Property [CategoryID] As String
        Public Property [ConditionEnabled] As ConditionEnabledCodeType
        Public Property [ConditionEnabledSpecified] As Boolean
        Public Property [ConditionValues] As ConditionValuesType
        Public Property [ItemSpecificsEnabled] As String
    End Class

    Public Class CategoryType
        Public Property [BestOfferEnabled] As Boolean
        Public Property [CategoryID] As String
        Public Property [CategoryLevel] As Integer
        Public Property [CategoryName] As String
        Public Property [CategoryParentID] As StringCollection
        Public Property [Keywords] As String
        Public Property [LeafCategory] As Boolean
        Public Property [CharacteristicsSets] As CharacteristicsSetTypeCollection
    End Class

    Public Class CharacteristicsSetType
        Public Property [Name] As String
        Public Property [AttributeSetID] As Integer
        Public Property [AttributeSetIDSpecified] As Boolean
        Public Property [AttributeSetVersion] As String
    End Class

    Public Class CharityAffiliationsType
        Public Property [CharityID] As CharityIDTypeCollection
    End Class

    Public Class CharityIDType
        Public Property [Value] As String
    End Class

    Public Class CharityInfoType
        Public Property [CharityDomain] As Int64Collection
        Public Property [CharityID] As String
        Public Property [CharityRegion] As Integer
        Public Property [CharityRegionSpecified] As Boolean
        Public Property [id] As String
        Public Property [LogoURL] As String
        Public Property [Mission] As String
        Public Property [Name] As String
        Public Property [SearchableString] As String
        Public Property [Status] As CharityStatusCodeType
        Public Property [StatusSpecified] As Boolean
    End Class

    Public Class CharityType
        Public Property [CharityID] As String
        Public Property [CharityListing] As Boolean
        Public Property [CharityName] As String
        Public Property [DonationPercent] As Single
    End Class

    Public Class CheckoutStatusType
        Public Property [eBayPaymentStatus] As PaymentStatusCodeType
        Public Property [eBayPaymentStatusSpecified] As Boolean
        Public Property [LastModifiedTime] As DateTime
        Public Property [LastModifiedTimeSpecified] As Boolean
        Public Property [PaymentMethod] As BuyerPaymentMethodCodeType
        Public Property [PaymentMethodSpecified] As Boolean
        Public Property [Status] As CompleteStatusCodeType
        Public Property [StatusSpecified] As Boolean
    End Class

    Public Class ConditionType
        Public Property [DisplayName] As String
        Public Property [ID] As Integer
        Public Property [IDSpecified] As Boolean
    End Class

    Public Class ConditionValuesType
        Public Property [Condition] As ConditionTypeCollection
    End Class

    Public Class ErrorType
        Public Property [LongMessage] As String
        Public Property [ShortMessage] As String
        Public Property [ErrorCode] As String
    End Class

    Public Class FeeType
        Public Property [Fee] As AmountType
        Public Property [Name] As String
    End Class

    Public Class FeedbackDetailType
        Public Property [CommentingUser] As String
        Public Property [CommentingUserScore] As Integer
        Public Property [CommentingUserScoreSpecified] As Boolean
        Public Property [CommentReplaced] As Boolean
        Public Property [CommentReplacedSpecified] As Boolean
        Public Property [CommentText] As String
        Public Property [CommentTime] As DateTime
        Public Property [CommentTimeSpecified] As Boolean
        Public Property [CommentType] As CommentTypeCodeType
        Public Property [CommentTypeSpecified] As Boolean
        Public Property [FeedbackID] As String
        Public Property [FeedbackResponse] As String
        Public Property [Followup] As String
        Public Property [FollowUpReplaced] As Boolean
        Public Property [FollowUpReplacedSpecified] As Boolean
        Public Property [ItemID] As String
        Public Property [ItemPrice] As AmountType
        Public Property [ItemTitle] As String
        Public Property [ResponseReplaced] As Boolean
        Public Property [ResponseReplacedSpecified] As Boolean
        Public Property [Role] As TradingRoleCodeType
        Public Property [RoleSpecified] As Boolean
        Public Property [TransactionID] As String
    End Class

    Public Class FeedbackInfoType
        Public Property [CommentType] As CommentTypeCodeType
    End Class

    Public Class FeedbackSummaryType
        Public Property [UniqueNegativeFeedbackCount] As Integer
        Public Property [UniquePositiveFeedbackCount] As Integer
    End Class

    Public Class GetCategoriesResponseType
        Inherits AbstractResponseType
        Public Property [MinimumReservePrice] As Double
        Public Property [ReservePriceAllowed] As Boolean
    End Class

    Public Class GetMyeBayRemindersResponseType
        Inherits AbstractResponseType
    End Class

    Public Class GetSellerEventsRequestType
        Public Property [IncludeWatchCount] As Boolean
    End Class

    Public Class GetSellerListRequestType
        Public Property [IncludeWatchCount] As Boolean
    End Class

    Public Class GetSellerListResponseType
        Inherits AbstractResponseType
        Public Property [PaginationResult] As PaginationResultType
    End Class

    Public Class InsuranceDetailsType
        Public Property [InsuranceFee] As AmountType
        Public Property [InsuranceOption] As InsuranceOptionCodeType
        Public Property [InsuranceOptionSpecified] As Boolean
    End Class

    Public Class InternationalShippingServiceOptionsType
        Public Property [ShippingInsuranceCost] As AmountType
        Public Property [ShippingService] As String
        Public Property [ShippingServiceAdditionalCost] As AmountType
        Public Property [ShippingServiceCost] As AmountType
        Public Property [ShippingServicePriority] As Integer
        Public Property [ShipToLocation] As StringCollection
    End Class

    Public Class ItemListCustomizationType
        Public Property [DurationInDays] As Integer
        Public Property [Pagination] As PaginationType
    End Class

    Public Class ItemTransactionIDType
        Public Property [ItemID] As String
        Public Property [TransactionID] As String
    End Class

    Public Class ItemType
        Public Property [ApplicationData] As String
        Public Property [AttributeSetArray] As AttributeSetTypeCollection
        Public Property [AutoPay] As Boolean
        Public Property [BestOfferDetails] As BestOfferDetailsType
        Public Property [BestOfferEnabled] As Boolean
        Public Property [BestOfferEnabledSpecified] As Boolean
        Public Property [BuyItNowPrice] As AmountType
        Public Property [CategoryMappingAllowed] As Boolean
        Public Property [Charity] As CharityType
        Private _ConditionID As Integer
        ' As in the SDK, setting ConditionID marks it specified.
        Public Property [ConditionID] As Integer
            Get
                Return _ConditionID
            End Get
            Set(ByVal value As Integer)
                _ConditionID = value
                ConditionIDSpecified = True
            End Set
        End Property
        Public Property [ConditionIDSpecified] As Boolean
        Public Property [Country] As CountryCodeType
        Public Property [CountrySpecified] As Boolean
        Public Property [CrossBorderTrade] As StringCollection
        Public Property [Currency] As CurrencyCodeType
        Public Property [Description] As String
        Public Property [DispatchTimeMax] As Integer
        Public Property [GetItFast] As Boolean
        Public Property [HitCounter] As HitCounterCodeType
        Public Property [HitCounterSpecified] As Boolean
        Public Property [ItemID] As String
        Public Property [LeadCount] As Integer
        Public Property [LeadCountSpecified] As Boolean
        Public Property [ListingDetails] As ListingDetailsType
        Public Property [ListingDuration] As String
        Public Property [ListingEnhancement] As ListingEnhancementsCodeTypeCollection
        Public Property [ListingType] As ListingTypeCodeType
        Public Property [ListingTypeSpecified] As Boolean
        Public Property [Location] As String
        Public Property [NewLeadCount] As Integer
        Public Property [NewLeadCountSpecified] As Boolean
        Public Property [PaymentMethods] As BuyerPaymentMethodCodeTypeCollection
        Public Property [PayPalEmailAddress] As String
        Public Property [PictureDetails] As PictureDetailsType
        Public Property [PostalCode] As String
        Public Property [PrimaryCategory] As CategoryType
        Public Property [PrivateListing] As Boolean
        Public Property [PrivateListingSpecified] As Boolean
        Public Property [Quantity] As Integer
        Public Property [QuantityAvailable] As Integer
        Public Property [QuantityAvailableSpecified] As Boolean
        Public Property [QuantitySpecified] As Boolean
        Public Property [QuestionCount] As Long
        Public Property [QuestionCountSpecified] As Boolean
        Public Property [RegionID] As String
        Public Property [ReservePrice] As AmountType
        Public Property [ReturnPolicy] As ReturnPolicyType
        Public Property [SecondaryCategory] As CategoryType
        Public Property [Seller] As UserType
        Public Property [SellingStatus] As SellingStatusType
        Public Property [ShippingDetails] As ShippingDetailsType
        Public Property [ShipToLocations] As StringCollection
        Public Property [Site] As SiteCodeType
        Public Property [SKU] As String
        Public Property [StartPrice] As AmountType
        Public Property [Storefront] As StorefrontType
        Public Property [SubTitle] As String
        Public Property [TimeLeft] As String
        Public Property [Title] As String
        Public Property [TotalQuestionCount] As Long
        Public Property [TotalQuestionCountSpecified] As Boolean
        Public Property [WatchCount] As Long
        Public Property [WatchCountSpecified] As Boolean
    End Class

    Public Class ListingDetailsType
        Public Property [EndTime] As DateTime
        Public Property [EndTimeSpecified] As Boolean
        Public Property [HasUnansweredQuestions] As Boolean
        Public Property [RelistedItemID] As String
        Public Property [SecondChanceOriginalItemID] As String
        Public Property [StartTime] As DateTime
        Public Property [StartTimeSpecified] As Boolean
        Public Property [ViewItemURL] As String
    End Class

    Public Class MeasureType
        Public Property [measurementSystem] As MeasurementSystemCodeType
        Public Property [unit] As String
        Public Property [Value] As Decimal
    End Class

    Public Class MemberMessageExchangeType
        Public Property [CreationDate] As DateTime
        Public Property [CreationDateSpecified] As Boolean
        Public Property [Item] As ItemType
        Public Property [MessageStatus] As MessageStatusTypeCodeType
        Public Property [Question] As MemberMessageType
    End Class

    Public Class MemberMessageType
        Public Property [Body] As String
        Public Property [DisplayToPublic] As Boolean
        Public Property [EmailCopyToSender] As Boolean
        Public Property [HideSendersEmailAddress] As Boolean
        Public Property [MessageID] As String
        Public Property [MessageType] As MessageTypeCodeType
        Public Property [MessageTypeSpecified] As Boolean
        Public Property [ParentMessageID] As String
        Public Property [QuestionType] As QuestionTypeCodeType
        Public Property [RecipientID] As StringCollection
        Public Property [SenderEmail] As String
        Public Property [SenderID] As String
        Public Property [Subject] As String
    End Class

    Public Class MyMessagesAlertType
        Public Property [AlertID] As String
        Public Property [ContentType] As String
        Public Property [CreationDate] As DateTime
        Public Property [CreationDateSpecified] As Boolean
        Public Property [ExpirationDate] As DateTime
        Public Property [ExpirationDateSpecified] As Boolean
        Public Property [ExternalAlertID] As String
        Public Property [Folder] As MyMessagesFolderType
        Public Property [ForwardDetails] As MyMessagesForwardDetailsType
        Public Property [IsTimedResolution] As Boolean
        Public Property [IsTimedResolutionSpecified] As Boolean
        Public Property [ItemID] As String
        Public Property [LastReadDate] As DateTime
        Public Property [LastReadDateSpecified] As Boolean
        Public Property [Priority] As String
        Public Property [Read] As Boolean
        Public Property [ReadSpecified] As Boolean
        Public Property [ReceiveDate] As DateTime
        Public Property [ReceiveDateSpecified] As Boolean
        Public Property [RecipientUserID] As String
        Public Property [ResolutionDate] As DateTime
        Public Property [ResolutionDateSpecified] As Boolean
        Public Property [ResolutionStatus] As MyMessagesAlertResolutionStatusCode
        Public Property [ResolutionStatusSpecified] As Boolean
        Public Property [ResponseDetails] As MyMessagesResponseDetailsType
        Public Property [Sender] As String
        Public Property [Subject] As String
        Public Property [Text] As String
    End Class

    Public Class MyMessagesFolderSummaryType
        Public Property [FolderID] As Long
        Public Property [FolderIDSpecified] As Boolean
        Public Property [FolderName] As String
        Public Property [NewAlertCount] As Integer
        Public Property [NewMessageCount] As Integer
        Public Property [TotalAlertCount] As Integer
        Public Property [TotalMessageCount] As Integer
    End Class

    Public Class MyMessagesFolderType
        Public Property [FolderID] As Long
        Public Property [FolderIDSpecified] As Boolean
        Public Property [FolderName] As String
    End Class

    Public Class MyMessagesForwardDetailsType
        Public Property [UserForwardDate] As DateTime
        Public Property [UserForwardDateSpecified] As Boolean
    End Class

    Public Class MyMessagesMessageType
        Public Property [ContentType] As String
        Public Property [CreationDate] As DateTime
        Public Property [CreationDateSpecified] As Boolean
        Public Property [ExpirationDate] As DateTime
        Public Property [ExpirationDateSpecified] As Boolean
        Public Property [ExternalMessageID] As String
        Public Property [Flagged] As Boolean
        Public Property [FlaggedSpecified] As Boolean
        Public Property [Folder] As MyMessagesFolderType
        Public Property [ItemID] As String
        Public Property [MessageID] As String
        Public Property [Read] As Boolean
        Public Property [ReadSpecified] As Boolean
        Public Property [ReceiveDate] As DateTime
        Public Property [ReceiveDateSpecified] As Boolean
        Public Property [RecipientUserID] As String
        Public Property [ResponseDetails] As MyMessagesResponseDetailsType
        Public Property [Sender] As String
        Public Property [SendToName] As String
        Public Property [Subject] As String
        Public Property [Text] As String
    End Class

    Public Class MyMessagesResponseDetailsType
        Public Property [ResponseEnabled] As Boolean
        Public Property [ResponseEnabledSpecified] As Boolean
        Public Property [ResponseURL] As String
        Public Property [UserResponseDate] As DateTime
        Public Property [UserResponseDateSpecified] As Boolean
    End Class

    Public Class MyMessagesSummaryType
        Public Property [FolderSummary] As MyMessagesFolderSummaryTypeCollection
    End Class

    Public Class OfferType
        Public Property [Action] As BidActionCodeType
        Public Property [Currency] As CurrencyCodeType
        Public Property [MaxBid] As AmountType
        Public Property [Quantity] As Integer
        Public Property [TimeBid] As DateTime
        Public Property [TransactionID] As String
        Public Property [User] As UserType
    End Class

    Public Class OrderTransactionType
        Public Property [Order] As OrderType
        Public Property [Transaction] As TransactionType
    End Class

    Public Class OrderType
        Public Property [AdjustmentAmount] As AmountType
        Public Property [AmountPaid] As AmountType
        Public Property [AmountSaved] As AmountType
        Public Property [BuyerUserID] As String
        Public Property [CheckoutStatus] As CheckoutStatusType
        Public Property [CreatedTime] As DateTime
        Public Property [CreatedTimeSpecified] As Boolean
        Public Property [CreatingUserRole] As TradingRoleCodeType
        Public Property [CreatingUserRoleSpecified] As Boolean
        Public Property [OrderID] As String
        Public Property [OrderStatus] As OrderStatusCodeType
        Public Property [OrderStatusSpecified] As Boolean
        Public Property [PaymentMethods] As BuyerPaymentMethodCodeTypeCollection
        Public Property [SellerEmail] As String
        Public Property [ShippingAddress] As AddressType
        Public Property [ShippingDetails] As ShippingDetailsType
        Public Property [ShippingServiceSelected] As ShippingServiceOptionsType
        Public Property [Subtotal] As AmountType
        Public Property [Total] As AmountType
        Public Property [TransactionArray] As TransactionTypeCollection
    End Class

    Public Class PaginatedItemArrayType
        Public Property [ItemArray] As ItemTypeCollection
        Public Property [PaginationResult] As PaginationResultType
    End Class

    Public Class PaginatedOrderTransactionArrayType
        Public Property [OrderTransactionArray] As OrderTransactionTypeCollection
        Public Property [PaginationResult] As PaginationResultType
    End Class

    Public Class PaginatedTransactionArrayType
        Public Property [PaginationResult] As PaginationResultType
        Public Property [TransactionArray] As TransactionTypeCollection
    End Class

    Public Class PaginationResultType
        Public Property [TotalNumberOfEntries] As Integer
        Public Property [TotalNumberOfPages] As Integer
        Public Property [TotalNumberOfPagesSpecified] As Boolean
    End Class

    Public Class PaginationType
        Public Property [EntriesPerPage] As Integer
        Public Property [PageNumber] As Integer
    End Class

    Public Class PictureDetailsType
        Public Property [GalleryType] As GalleryTypeCodeType
        Public Property [GalleryTypeSpecified] As Boolean
        Public Property [GalleryURL] As String
        Public Property [PhotoDisplay] As PhotoDisplayCodeType
        Public Property [PictureURL] As StringCollection
    End Class

    Public Class PriceRangeFilterType
        Public Property [MinPrice] As AmountType
        Public Property [MaxPrice] As AmountType
    End Class

    Public Class RefundDetailsType
        Public Property [Description] As String
        Public Property [RefundOption] As String
    End Class

    Public Class ReminderCustomizationType
        Public Property [Include] As Boolean
    End Class

    Public Class ReturnPolicyDetailsType
        Public Property [Refund] As RefundDetailsTypeCollection
        Public Property [ReturnsAccepted] As ReturnsAcceptedDetailsTypeCollection
        Public Property [ReturnsWithin] As ReturnsWithinDetailsTypeCollection
        Public Property [ShippingCostPaidBy] As ShippingCostPaidByDetailsTypeCollection
    End Class

    Public Class ReturnPolicyType
        Public Property [Refund] As String
        Public Property [RefundOption] As String
        Public Property [ReturnsAcceptedOption] As String
        Public Property [ReturnsWithinOption] As String
        Public Property [ShippingCostPaidByOption] As String
    End Class

    Public Class ReturnsAcceptedDetailsType
        Public Property [Description] As String
        Public Property [ReturnsAcceptedOption] As String
    End Class

    Public Class ReturnsWithinDetailsType
        Public Property [Description] As String
        Public Property [ReturnsWithinOption] As String
    End Class

    Public Class SearchResultItemType
        Public Property [Item] As ItemType
    End Class

    Public Class SellingStatusType
        Public Property [BidCount] As Integer
        Public Property [BidCountSpecified] As Boolean
        Public Property [BidIncrement] As AmountType
        Public Property [CurrentPrice] As AmountType
        Public Property [HighBidder] As UserType
        Public Property [ListingStatus] As ListingStatusCodeType
        Public Property [ListingStatusSpecified] As Boolean
        Public Property [QuantitySold] As Integer
        Public Property [QuantitySoldSpecified] As Boolean
        Public Property [ReserveMet] As Boolean
        Public Property [ReserveMetSpecified] As Boolean
        Public Property [SecondChanceEligible] As Boolean
        Public Property [SecondChanceEligibleSpecified] As Boolean
    End Class

    Public Class ShippingCostPaidByDetailsType
        Public Property [Description] As String
        Public Property [ShippingCostPaidByOption] As String
    End Class

    Public Class ShippingDetailsType
        Public Property [CalculatedShippingRate] As CalculatedShippingRateType
        Public Property [DefaultShippingCost] As AmountType
        Public Property [InsuranceFee] As AmountType
        Public Property [InsuranceOption] As InsuranceOptionCodeType
        Public Property [InsuranceOptionSpecified] As Boolean
        Public Property [InternationalInsuranceDetails] As InsuranceDetailsType
        Public Property [InternationalShippingServiceOption] As InternationalShippingServiceOptionsTypeCollection
        Public Property [ShippingServiceOptions] As ShippingServiceOptionsTypeCollection
        Public Property [ShippingType] As ShippingTypeCodeType
        Public Property [ShippingTypeSpecified] As Boolean
    End Class

    Public Class ShippingLocationDetailsType
        Public Property [ShippingLocation] As String
        Public Property [Description] As String
    End Class

    Public Class ShippingServiceDetailsType
        Public Property [ShippingService] As String
        Public Property [Description] As String
        Public Property [ShippingServiceID] As Integer
        Public Property [InternationalService] As Boolean
        Public Property [ServiceType] As ShippingTypeCodeTypeCollection
        Public Property [ValidForSellingFlow] As Boolean
        Public Property [ExpeditedService] As Boolean
    End Class

    Public Class ShippingServiceOptionsType
        Public Property [ExpeditedService] As Boolean
        Public Property [ShippingInsuranceCost] As AmountType
        Public Property [ShippingService] As String
        Public Property [ShippingServiceAdditionalCost] As AmountType
        Public Property [ShippingServiceCost] As AmountType
        Public Property [ShippingServicePriority] As Integer
    End Class

    Public Class StoreCustomCategoryType
        Public Property [CategoryID] As Long
        Public Property [Name] As String
        Public Property [Order] As Integer
        Public Property [ChildCategory] As StoreCustomCategoryTypeCollection
    End Class

    Public Class StoreType
        Public Property [Name] As String
        Public Property [URL] As String
        Public Property [Description] As String
        Public Property [CustomCategories] As StoreCustomCategoryTypeCollection
    End Class

    Public Class StorefrontType
        Public Property [StoreCategory2ID] As Long
        Public Property [StoreCategoryID] As Long
    End Class

    Public Class SuggestedCategoryType
        Public Property [Category] As CategoryType
        Public Property [PercentItemFound] As Integer
    End Class

    Public Class TimeFilter
        Public Sub New()
        End Sub
        Public Sub New(ByVal TimeFrom As DateTime, ByVal TimeTo As DateTime)
            Me.TimeFrom = TimeFrom : Me.TimeTo = TimeTo
        End Sub
        Public Property [TimeFrom] As DateTime
        Public Property [TimeTo] As DateTime
    End Class

    Public Class TokenStatusType
        Public Property [Status] As String
        Public Property [ExpirationTime] As DateTime
    End Class

    Public Class TransactionStatusType
        Public Property [BuyerSelectedShipping] As Boolean
        Public Property [BuyerSelectedShippingSpecified] As Boolean
        Public Property [CheckoutStatus] As CheckoutStatusCodeType
        Public Property [CheckoutStatusSpecified] As Boolean
        Public Property [CompleteStatus] As CompleteStatusCodeType
        Public Property [CompleteStatusSpecified] As Boolean
        Public Property [eBayPaymentStatus] As PaymentStatusCodeType
        Public Property [eBayPaymentStatusSpecified] As Boolean
        Public Property [LastTimeModified] As DateTime
        Public Property [LastTimeModifiedSpecified] As Boolean
        Public Property [PaymentMethodUsed] As BuyerPaymentMethodCodeType
        Public Property [PaymentMethodUsedSpecified] As Boolean
    End Class

    Public Class TransactionType
        Public Property [AmountPaid] As AmountType
        Public Property [BestOfferSale] As Boolean
        Public Property [BestOfferSaleSpecified] As Boolean
        Public Property [Buyer] As UserType
        Public Property [BuyerPaidStatus] As PaidStatusCodeType
        Public Property [BuyerPaidStatusSpecified] As Boolean
        Public Property [ContainingOrder] As OrderType
        Public Property [CreatedDate] As DateTime
        Public Property [CreatedDateSpecified] As Boolean
        Public Property [FeedbackLeft] As FeedbackInfoType
        Public Property [FeedbackReceived] As FeedbackInfoType
        Public Property [Item] As ItemType
        Public Property [PaidTime] As DateTime
        Public Property [PaidTimeSpecified] As Boolean
        Public Property [QuantityPurchased] As Integer
        Public Property [QuantityPurchasedSpecified] As Boolean
        Public Property [ShippedTime] As DateTime
        Public Property [ShippedTimeSpecified] As Boolean
        Public Property [ShippingDetails] As ShippingDetailsType
        Public Property [ShippingServiceSelected] As ShippingServiceOptionsType
        Public Property [Status] As TransactionStatusType
        Public Property [TotalPrice] As AmountType
        Public Property [TransactionID] As String
        Public Property [TransactionPrice] As AmountType
    End Class

    Public Class UserType
        Public Property [BuyerInfo] As BuyerType
        Public Property [CharityAffiliations] As CharityAffiliationsType
        Public Property [eBayGoodStanding] As Boolean
        Public Property [eBayGoodStandingSpecified] As Boolean
        Public Property [Email] As String
        Public Property [FeedbackPrivate] As Boolean
        Public Property [FeedbackPrivateSpecified] As Boolean
        Public Property [FeedbackRatingStar] As FeedbackRatingStarCodeType
        Public Property [FeedbackRatingStarSpecified] As Boolean
        Public Property [FeedbackScore] As Integer
        Public Property [FeedbackScoreSpecified] As Boolean
        Public Property [IDVerified] As Boolean
        Public Property [IDVerifiedSpecified] As Boolean
        Public Property [NewUser] As Boolean
        Public Property [NewUserSpecified] As Boolean
        Public Property [RegistrationDate] As DateTime
        Public Property [RegistrationDateSpecified] As Boolean
        Public Property [Site] As SiteCodeType
        Public Property [SiteSpecified] As Boolean
        Public Property [Status] As UserStatusCodeType
        Public Property [StatusSpecified] As Boolean
        Public Property [UniqueNegativeFeedbackCount] As Integer
        Public Property [UniqueNegativeFeedbackCountSpecified] As Boolean
        Public Property [UniquePositiveFeedbackCount] As Integer
        Public Property [UniquePositiveFeedbackCountSpecified] As Boolean
        Public Property [UserID] As String
        Public Property [UserIDChanged] As Boolean
        Public Property [UserIDChangedSpecified] As Boolean
        Public Property [UserIDLastChanged] As DateTime
        Public Property [UserIDLastChangedSpecified] As Boolean
        Public Property [VATStatus] As VATStatusCodeType
        Public Property [VATStatusSpecified] As Boolean
    End Class

    Public Class ValType
        Public Property [ValueID] As Integer
        Public Property [ValueIDSpecified] As Boolean
        Public Property [ValueLiteral] As String
    End Class

    Public Class VariationKeyType
    End Class

    Public Class VerifyAddItemResponseType
        Inherits AbstractResponseType
        Public Property [Message] As String
    End Class

    Public Class AccountEntryTypeCollection
        Inherits SdkCollection(Of AccountEntryType)
    End Class

    Public Class AddMemberMessagesAAQToBidderRequestContainerTypeCollection
        Inherits SdkCollection(Of AddMemberMessagesAAQToBidderRequestContainerType)
    End Class

    Public Class AttributeSetTypeCollection
        Inherits SdkCollection(Of AttributeSetType)
    End Class

    Public Class AttributeTypeCollection
        Inherits SdkCollection(Of AttributeType)
    End Class

    Public Class BuyerPaymentMethodCodeTypeCollection
        Inherits SdkCollection(Of BuyerPaymentMethodCodeType)
    End Class

    Public Class CategoryFeatureTypeCollection
        Inherits SdkCollection(Of CategoryFeatureType)
    End Class

    Public Class CategoryTypeCollection
        Inherits SdkCollection(Of CategoryType)
    End Class

    Public Class CharacteristicsSetTypeCollection
        Inherits SdkCollection(Of CharacteristicsSetType)
    End Class

    Public Class CharityIDTypeCollection
        Inherits SdkCollection(Of CharityIDType)
    End Class

    Public Class CharityInfoTypeCollection
        Inherits SdkCollection(Of CharityInfoType)
    End Class

    Public Class ConditionTypeCollection
        Inherits SdkCollection(Of ConditionType)
    End Class

    Public Class DetailLevelCodeTypeCollection
        Inherits SdkCollection(Of DetailLevelCodeType)
    End Class

    Public Class DetailNameCodeTypeCollection
        Inherits SdkCollection(Of DetailNameCodeType)
    End Class

    Public Class ErrorTypeCollection
        Inherits SdkCollection(Of ErrorType)
    End Class

    Public Class FeatureIDCodeTypeCollection
        Inherits SdkCollection(Of FeatureIDCodeType)
    End Class

    Public Class FeeTypeCollection
        Inherits SdkCollection(Of FeeType)
    End Class

    Public Class FeedbackDetailTypeCollection
        Inherits SdkCollection(Of FeedbackDetailType)
    End Class

    Public Class Int32Collection
        Inherits SdkCollection(Of Integer)
    End Class

    Public Class Int64Collection
        Inherits SdkCollection(Of Long)
    End Class

    Public Class InternationalShippingServiceOptionsTypeCollection
        Inherits SdkCollection(Of InternationalShippingServiceOptionsType)
    End Class

    Public Class ItemTransactionIDTypeCollection
        Inherits SdkCollection(Of ItemTransactionIDType)
    End Class

    Public Class ItemTypeCollection
        Inherits SdkCollection(Of ItemType)
    End Class

    Public Class ListingEnhancementsCodeTypeCollection
        Inherits SdkCollection(Of ListingEnhancementsCodeType)
    End Class

    Public Class MemberMessageExchangeTypeCollection
        Inherits SdkCollection(Of MemberMessageExchangeType)
    End Class

    Public Class MyMessagesAlertTypeCollection
        Inherits SdkCollection(Of MyMessagesAlertType)
    End Class

    Public Class MyMessagesFolderSummaryTypeCollection
        Inherits SdkCollection(Of MyMessagesFolderSummaryType)
    End Class

    Public Class MyMessagesMessageTypeCollection
        Inherits SdkCollection(Of MyMessagesMessageType)
    End Class

    Public Class OfferTypeCollection
        Inherits SdkCollection(Of OfferType)
    End Class

    Public Class OrderTransactionTypeCollection
        Inherits SdkCollection(Of OrderTransactionType)
    End Class

    Public Class OrderTypeCollection
        Inherits SdkCollection(Of OrderType)
    End Class

    Public Class RefundDetailsTypeCollection
        Inherits SdkCollection(Of RefundDetailsType)
    End Class

    Public Class ReturnsAcceptedDetailsTypeCollection
        Inherits SdkCollection(Of ReturnsAcceptedDetailsType)
    End Class

    Public Class ReturnsWithinDetailsTypeCollection
        Inherits SdkCollection(Of ReturnsWithinDetailsType)
    End Class

    Public Class SearchFlagsCodeTypeCollection
        Inherits SdkCollection(Of SearchFlagsCodeType)
    End Class

    Public Class SearchResultItemTypeCollection
        Inherits SdkCollection(Of SearchResultItemType)
    End Class

    ''' <summary>An item's ship-to locations where Load Previous Item reads a saved listing back: taken from the item's StringCollection and handed on as one.</summary>
    Public Class ShipToLocationsTypeCollection
        Inherits SdkCollection(Of String)
        Public Shared Widening Operator CType(ByVal col As StringCollection) As ShipToLocationsTypeCollection
            If col Is Nothing Then Return Nothing
            Dim locations As New ShipToLocationsTypeCollection
            locations.AddRange(col)
            Return locations
        End Operator
        Public Shared Widening Operator CType(ByVal locations As ShipToLocationsTypeCollection) As StringCollection
            If locations Is Nothing Then Return Nothing
            Dim col As New StringCollection
            col.AddRange(locations)
            Return col
        End Operator
    End Class

    Public Class ShippingCostPaidByDetailsTypeCollection
        Inherits SdkCollection(Of ShippingCostPaidByDetailsType)
    End Class

    Public Class ShippingLocationDetailsTypeCollection
        Inherits SdkCollection(Of ShippingLocationDetailsType)
    End Class

    Public Class ShippingServiceDetailsTypeCollection
        Inherits SdkCollection(Of ShippingServiceDetailsType)
    End Class

    Public Class ShippingServiceOptionsTypeCollection
        Inherits SdkCollection(Of ShippingServiceOptionsType)
    End Class

    Public Class ShippingTypeCodeTypeCollection
        Inherits SdkCollection(Of ShippingTypeCodeType)
    End Class

    Public Class StoreCustomCategoryTypeCollection
        Inherits SdkCollection(Of StoreCustomCategoryType)
    End Class

    Public Class StringCollection
        Inherits SdkCollection(Of String)
    End Class

    Public Class SuggestedCategoryTypeCollection
        Inherits SdkCollection(Of SuggestedCategoryType)
    End Class

    Public Class TransactionTypeCollection
        Inherits SdkCollection(Of TransactionType)
    End Class

    Public Class ValTypeCollection
        Inherits SdkCollection(Of ValType)
    End Class

    Public Class VariationKeyTypeCollection
        Inherits SdkCollection(Of VariationKeyType)
    End Class

    Public Enum AccountHistorySelectionCodeType
        [LastInvoice]
        [BetweenSpecifiedDates]
        [CustomCode]
    End Enum

    ''' <summary>
    ''' Only three acknowledgement codes are defined here, while the SDK's AckCodeType also has
    ''' PartialFailure and CustomCode, so code that checks Ack against this stub meets fewer cases
    ''' than real responses can carry.
    ''' </summary>
    Public Enum AckCodeType
        [Success]
        [Failure]
        [Warning]
    End Enum

    Public Enum AddressOwnerCodeType
        [eBay]
        [PayPal]
    End Enum

    Public Enum AddressRecordTypeCodeType
        [Residential]
        [Business]
    End Enum

    Public Enum BidActionCodeType
        [Unknown]
        [Bid]
        [Purchase]
        [CustomCode]
    End Enum

    Public Enum BuyerPaymentMethodCodeType
        [None]
        [MOCC]
        [CCAccepted]
        [PersonalCheck]
        [Other]
        [PayPal]
        [MoneyXferAccepted]
        [MoneyXferAcceptedInCheckout]
        [Escrow]
        [CustomCode]
    End Enum

    Public Enum CharityStatusCodeType
        [Valid]
        [NoLongerValid]
    End Enum

    Public Enum CheckoutStatusCodeType
        [CheckoutIncomplete]
        [CheckoutComplete]
        [BuyerRequestsTotal]
    End Enum

    Public Enum CommentTypeCodeType
        [Positive]
        [Neutral]
        [Negative]
        [Withdrawn]
        [CustomCode]
    End Enum

    Public Enum CompleteStatusCodeType
        [Incomplete]
        [Complete]
        [Pending]
    End Enum

    Public Enum ConditionEnabledCodeType
        [Disabled]
        [Enabled]
        [Required]
        [CustomCode]
    End Enum

    ''' <summary>
    ''' Only a small subset of the SDK's country codes is defined here. Members are numbered from
    ''' zero in the order listed, so a value stored as a number need not match the SDK's enum.
    ''' </summary>
    Public Enum CountryCodeType
        [AF]
        [AT]
        [AU]
        [BE]
        [CA]
        [CH]
        [CN]
        [DE]
        [ES]
        [FR]
        [GB]
        [HK]
        [IE]
        [IN]
        [IT]
        [MY]
        [NL]
        [PH]
        [PL]
        [SE]
        [SG]
        [TW]
        [US]
        [CustomCode]
    End Enum

    ''' <summary>
    ''' Only a subset of the SDK's currency codes is defined here. As with the country codes,
    ''' numbering follows this list's order, so a stored number need not map to the same currency in
    ''' the SDK.
    ''' </summary>
    Public Enum CurrencyCodeType
        [AUD]
        [CAD]
        [CHF]
        [CNY]
        [CYP]
        [EUR]
        [GBP]
        [HKD]
        [INR]
        [JPY]
        [MYR]
        [PHP]
        [PLN]
        [SEK]
        [SGD]
        [TWD]
        [USD]
        [CustomCode]
    End Enum

    Public Enum DetailLevelCodeType
        [ReturnAll]
        [ReturnHeaders]
        [ReturnMessages]
        [ReturnSummary]
        [ItemReturnDescription]
    End Enum

    Public Enum DetailNameCodeType
        [ReturnPolicyDetails]
        [ShippingServiceDetails]
        [ShippingLocationDetails]
        [CustomCode]
    End Enum

    Public Enum FeatureIDCodeType
        [ItemConditionEnabled]
        [ItemSpecificsEnabled]
        [ConditionValues]
        [CustomCode]
    End Enum

    Public Enum FeedbackRatingStarCodeType
        [None]
        [Yellow]
        [Blue]
    End Enum

    Public Enum GalleryTypeCodeType
        [None]
        [Featured]
        [Gallery]
        [Plus]
        [CustomCode]
    End Enum

    Public Enum GetAllBiddersModeCodeType
        [ViewAll]
        [EndedListing]
        [SecondChanceEligibleEndedListing]
        [CustomCode]
    End Enum

    Public Enum GranularityLevelCodeType
        [Coarse]
        [Medium]
        [Fine]
        [CustomCode]
    End Enum

    Public Enum HitCounterCodeType
        [NoHitCounter]
        [HonestyStyle]
        [GreenLED]
        [Hidden]
        [BasicStyle]
        [RetroStyle]
        [CustomCode]
    End Enum

    Public Enum InsuranceOptionCodeType
        [Optional]
        [Required]
        [NotOffered]
        [IncludedInShippingHandling]
        [CustomCode]
    End Enum

    Public Enum ItemSortTypeCodeType
        [ItemID]
        [Price]
        [EndTime]
        [BidCount]
        [Title]
    End Enum

    Public Enum ItemTypeFilterCodeType
        [AllItems]
        [AuctionItemsOnly]
        [FixedPricedItem]
        [CustomCode]
    End Enum

    Public Enum ListingEnhancementsCodeType
        [Border]
        [BoldTitle]
        [Featured]
        [Highlight]
        [HomePageFeatured]
        [CustomCode]
    End Enum

    Public Enum ListingStatusCodeType
        [Active]
        [Ended]
        [Completed]
    End Enum

    Public Enum ListingTypeCodeType
        [Unknown]
        [Chinese]
        [Dutch]
        [Live]
        [AdType]
        [StoresFixedPrice]
        [FixedPriceItem]
        [Express]
        [CustomCode]
    End Enum

    Public Enum MeasurementSystemCodeType
        [English]
        [Metric]
    End Enum

    Public Enum MessageStatusTypeCodeType
        [Answered]
        [Unanswered]
        [CustomCode]
    End Enum

    Public Enum MessageTypeCodeType
        [All]
        [AskSellerQuestion]
        [ResponseToASQQuestion]
        [ContactTransactionPartner]
        [CustomCode]
    End Enum

    Public Enum MyMessagesAlertResolutionStatusCode
        [Unresolved]
        [ResolvedByUser]
    End Enum

    Public Enum MyMessagesFolderOperationCodeType
        [Display]
        [Rename]
        [Remove]
    End Enum

    Public Enum OrderStatusCodeType
        [Active]
        [Completed]
        [Cancelled]
    End Enum

    Public Enum PaidStatusCodeType
        [NotPaid]
        [MarkedAsPaid]
    End Enum

    Public Enum PaymentStatusCodeType
        [NoPaymentFailure]
        [PayPalPaymentInProcess]
        [BuyerFailedPaymentReportedBySeller]
    End Enum

    Public Enum PhotoDisplayCodeType
        [None]
        [SlideShow]
        [SuperSize]
        [PicturePack]
        [CustomCode]
    End Enum

    Public Enum QuestionTypeCodeType
        [None]
        [General]
        [Shipping]
        [Payment]
        [CustomCode]
    End Enum

    Public Enum SearchFlagsCodeType
        [Charity]
        [SearchInDescription]
        [PayPalBuyerPaymentOption]
        [GetItFastListingsOnly]
        [CustomCode]
    End Enum

    Public Enum SearchSortOrderCodeType
        [SortByEndDate]
        [SortByStartDate]
        [SortByCurrentBid]
        [SortByListingDate]
        [SortByCurrentBidAsc]
        [SortByCurrentBidDesc]
        [CustomCode]
    End Enum

    Public Enum SecondChanceOfferDurationCodeType
        [Days_1]
        [Days_3]
        [Days_5]
        [Days_7]
    End Enum

    Public Enum ShippingPackageCodeType
        [None]
        [Letter]
        [LargeEnvelope]
        [PackageThickEnvelope]
        [USPSLargePack]
        [VeryLargePack]
        [ExtraLargePack]
        [CustomCode]
    End Enum

    Public Enum ShippingServiceCodeType
        [Other]
        [StandardShipping]
        [ExpeditedShipping]
        [CustomCode]
    End Enum

    Public Enum ShippingTypeCodeType
        [Flat]
        [Calculated]
        [Freight]
        [NotSpecified]
        [CustomCode]
    End Enum

    Public Enum SiteCodeType
        [US]
        [Canada]
        [UK]
        [Australia]
        [Austria]
        [Belgium_French]
        [France]
        [Germany]
        [Italy]
        [Belgium_Dutch]
        [Netherlands]
        [Spain]
        [Switzerland]
        [Taiwan]
        [eBayMotors]
        [HongKong]
        [Singapore]
        [India]
        [China]
        [Ireland]
        [Malaysia]
        [Philippines]
        [Poland]
        [Sweden]
        [CanadaFrench]
        [CustomCode]
    End Enum

    Public Enum TradingRoleCodeType
        [Buyer]
        [Seller]
    End Enum

    Public Enum TransactionPlatformCodeType
        [eBay]
        [Express]
        [CustomCode]
    End Enum

    Public Enum UserStatusCodeType
        [Unknown]
        [Confirmed]
    End Enum

    Public Enum VATStatusCodeType
        [NoVATTax]
        [VATTax]
    End Enum

End Namespace
