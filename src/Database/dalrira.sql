-- The tables of the program's data file (dalrira.mdb) that the program reads, writes or alters
-- but does not create itself, as the installer once shipped them empty. The tables and columns
-- that modInitialize.CheckCreateDBEntries creates or adds are left to its upgrade steps.

CREATE TABLE [Alerts] (
    [AlertID] TEXT(50),
    [AlertSoundId] LONG,
    [AlertPriority] LONG,
    [AlertTime] LONG,
    [UserID] LONG,
    [AlertPlaySound] YESNO
);

CREATE TABLE [AlertSounds] (
    [AlertSoundID] COUNTER,
    [AlertSound] TEXT(255)
);

CREATE TABLE [BidList] (
    [UserID] LONG,
    [ItemID] TEXT(50)
);

CREATE TABLE [Categories] (
    [CategoryID] LONG,
    [Level] LONG,
    [Name] TEXT(255),
    [ParentID] LONG,
    [Leaf] YESNO,
    [BestOfferEnabled] YESNO,
    [ReservePriceAllowed] YESNO,
    [MinimumReservePrice] CURRENCY
);

CREATE TABLE [CategoriesAttribute2CS] (
    [CategoryID] LONG,
    [CharacteristicsName] TEXT(255),
    [AttributeID] LONG,
    [CatalogEnabled] YESNO,
    [ProductFinderID] LONG
);

CREATE TABLE [CatsAttributes] (
    [ID] COUNTER,
    [CharSetID] LONG,
    [LabelVisible] YESNO,
    [ParentAttrId] LONG,
    [EditType] LONG,
    [AttributeType] LONG,
    [DomainName] TEXT(255),
    [ValueCount] LONG,
    [IsRequired] YESNO,
    [Message] MEMO,
    [AttributeId] LONG,
    [AttOrder] LONG,
    [AttOrderInRow] LONG
);

CREATE TABLE [CatsAttributeValues] (
    [ID] LONG,
    [FieldAttributeID] LONG,
    [FieldAttribute] TEXT(255),
    [ParentID] LONG
);

CREATE TABLE [CatsCharacteristicsSet] (
    [CharSetID] LONG,
    [AttrOrder] LONG,
    [DomainName] TEXT(255)
);

CREATE TABLE [CatsDependencies] (
    [DepID] COUNTER,
    [ID] LONG,
    [DependencyCount] LONG,
    [ParentAttrId] LONG,
    [ChildAttrId] LONG,
    [DepType] LONG
);

CREATE TABLE [CatsDependencyValues] (
    [ID] LONG,
    [DepID] LONG,
    [DepValueName] TEXT(255)
);

CREATE TABLE [CompensationLevels] (
    [CompensationLevelID] COUNTER,
    [CompensationLevel] CURRENCY
);

CREATE TABLE [CurrentSettings] (
    [CurrentUserID] LONG,
    [NewUserID] LONG
);

CREATE TABLE [eBayUsers] (
    [ExtUserID] COUNTER,
    [UserID] LONG,
    [ebayUserID] TEXT(50),
    [eMail] TEXT(255),
    [ListingID] TEXT(50),
    [AddressOwner] TEXT(50),
    [AddressRecordType] TEXT(50),
    [Name] TEXT(50),
    [Phone] TEXT(50),
    [Street] TEXT(255),
    [Street1] TEXT(255),
    [Street2] TEXT(255),
    [CityName] TEXT(100),
    [StateOrProvince] TEXT(50),
    [PostalCode] TEXT(50),
    [Country] TEXT(50),
    [CountryName] TEXT(50),
    [FeedbackScore] LONG,
    [GoodStanding] YESNO,
    [PrivateFeedback] YESNO,
    [FeedbackRatingStar] TEXT(50),
    [IDVerified] YESNO,
    [NewUser] YESNO,
    [RegistrationDate] DATETIME,
    [Site] TEXT(50),
    [Status] TEXT(50),
    [UserIDChanged] YESNO,
    [UserIDLastChanged] DATETIME,
    [VATStatus] TEXT(50),
    [UniqueNegativeFeedbackCount] LONG,
    [UniquePositiveFeedbackCount] LONG,
    [AnalysisScore] LONG,
    [PaidTimeSpecified] YESNO,
    [PaidTime] DATETIME
);

CREATE TABLE [Feedback] (
    [FeedbackID] COUNTER,
    [UserID] LONG,
    [CommentingUser] TEXT(50),
    [CommentingUserScore] LONG,
    [CommentReplaced] YESNO,
    [CommentText] TEXT(255),
    [CommentTime] DATETIME,
    [CommentType] TEXT(50),
    [IntFeedbackID] TEXT(50),
    [FeedbackResponse] TEXT(255),
    [Followup] TEXT(55),
    [FollowupReplaced] YESNO,
    [ItemID] TEXT(50),
    [ItemPrice] CURRENCY,
    [ItemTitle] TEXT(55),
    [ResponseReplaced] YESNO,
    [Role] TEXT(50),
    [TransactionID] TEXT(50)
);

CREATE TABLE [FeedbackText] (
    [FeedbackTextID] COUNTER,
    [FeedbackType] LONG DEFAULT 0,
    [FeedbackText] TEXT(80),
    [FeedbackBuySell] LONG
);

CREATE TABLE [Items] (
    [ItemID] TEXT(255),
    [Title] TEXT(255),
    [SubTitle] TEXT(255),
    [CurrentPrice] CURRENCY,
    [EndTime] DATETIME,
    [BidCount] LONG,
    [AutoPay] YESNO,
    [BuyItNowPrice] CURRENCY DEFAULT 0,
    [Country] TEXT(255),
    [CurrencyId] LONG,
    [Duration] LONG,
    [ItemURL] TEXT(255),
    [PaymentMethods] TEXT(255),
    [Paypal] YESNO,
    [SearchTime] DATETIME,
    [ShippingCost] CURRENCY DEFAULT 0,
    [ThumbURL] TEXT(255),
    [Selected] YESNO,
    [ListingType] TEXT(255),
    [GetItFast] YESNO,
    [BidIncrement] CURRENCY,
    [GalleryURL] TEXT(255),
    [HighBidderUserId] TEXT(255),
    [ListingStatus] TEXT(255),
    [PrimaryCategory] LONG,
    [SecondaryCategory] LONG,
    [SellerUserId] TEXT(255),
    [ShippingType] TEXT(255),
    [Site] TEXT(255),
    [StartPrice] CURRENCY,
    [SiteId] LONG,
    [Location] TEXT(255),
    [PostalCode] TEXT(255)
);

CREATE TABLE [LastUpdates] (
    [UserID] LONG,
    [GetSelling] DATETIME,
    [GetSold] DATETIME,
    [GetFeedback] DATETIME,
    [GetAllBidders] DATETIME,
    [GetWatching] DATETIME,
    [GetSearching] DATETIME,
    [GetBidding] DATETIME,
    [GetBuying] DATETIME,
    [GetSellerList] DATETIME
);

CREATE TABLE [ListedAttributes] (
    [AttSetId] LONG,
    [SpecificsId] LONG,
    [SpecificsName] TEXT(255),
    [SpecificsValue] TEXT(255),
    [AttributeId] LONG
);

CREATE TABLE [ListedAttSet] (
    [AttSetId] COUNTER,
    [SavedItemId] LONG,
    [CategoryId] LONG,
    [Primary] YESNO
);

CREATE TABLE [ListedItems] (
    [SavedItemID] COUNTER,
    [ListingType] TEXT(50),
    [UserID] LONG,
    [ListingTime] DATETIME,
    [ListingItemId] TEXT(50),
    [TemplateItem] YESNO,
    [Template] MEMO,
    [TemplateId] LONG,
    [TemplateCategoryId] LONG,
    [AuctionDescription] MEMO,
    [AdditionalInformation] MEMO,
    [MainCategoryID] LONG,
    [SecondaryCategoryID] LONG,
    [ItemTitle] TEXT(55),
    [Subtitle] TEXT(55),
    [ItemDescription] MEMO,
    [StartingPrice] CURRENCY,
    [StartingPriceCurrency] TEXT(3),
    [ReservePrice] CURRENCY,
    [BuyItNowPrice] CURRENCY,
    [EnableBestOffer] YESNO,
    [ImmediatePayment] YESNO,
    [DonateToCharity] YESNO,
    [DonateToCharityName] TEXT(50),
    [DonateCharityPercentage] LONG,
    [Duration] LONG,
    [PrivateListing] YESNO,
    [Quantity] LONG,
    [GalleryPictureFilename] TEXT(255),
    [Enhancements] TEXT(50),
    [GalleryOption] YESNO,
    [GalleryFeatured] YESNO,
    [FeaturedPlus] YESNO,
    [SuperSizePictures] YESNO,
    [PictureShow] YESNO,
    [PicturePack] YESNO,
    [Bold] YESNO,
    [Highlight] YESNO,
    [FeaturedCategoryAuction] YESNO,
    [HomePageFeatured] YESNO,
    [CounterType] TEXT(50),
    [Weight] CURRENCY,
    [ShippingService1] TEXT(50),
    [ShippingService2] TEXT(50),
    [ShippingService3] TEXT(50),
    [PostageCost1] CURRENCY,
    [PostageCost2] CURRENCY,
    [PostageCost3] CURRENCY,
    [InternationalPostageCost] CURRENCY,
    [PostalInsuranceOffered] YESNO,
    [PostalInsuranceCost] CURRENCY,
    [PostageDiscountOffered] YESNO,
    [ReturnsAccepted] YESNO,
    [ReturnsPolicy] MEMO,
    [PaymentInstructionsUsed] YESNO,
    [PaymentInstructions] MEMO,
    [InsuranceOption] TEXT(50),
    [InsuranceFee] CURRENCY,
    [InsuranceTotal] CURRENCY,
    [Location] TEXT(50),
    [Paypal] YESNO,
    [PostalOrder_BankersDraft] YESNO,
    [PersonalCheque] YESNO,
    [OtherSeeDescription] YESNO,
    [CreditCards] YESNO,
    [Escrow] YESNO,
    [PaypalEmailAddress] TEXT(100),
    [Worldwide] YESNO,
    [NorthSouthAmerica] YESNO,
    [UnitedStates] YESNO,
    [Canada] YESNO,
    [Europe] YESNO,
    [EuropeanUnion] YESNO,
    [Ireland] YESNO,
    [France] YESNO,
    [Germany] YESNO,
    [Asia] YESNO,
    [Australia] YESNO,
    [Japan] YESNO,
    [Mexico] YESNO,
    [LocalPickupOnly] YESNO,
    [ShippingType1] TEXT(50),
    [ShippingCost1] CURRENCY,
    [ShippingServicePriority1] LONG,
    [ShippingType2] TEXT(50),
    [ShippingCost2] CURRENCY,
    [ShippingServicePriority2] LONG,
    [ShippingType3] TEXT(50),
    [ShippingCost3] CURRENCY,
    [ShippingServicePriority3] LONG
);

CREATE TABLE [Listings] (
    [ListingID] TEXT(50),
    [TemplateId] LONG,
    [UserID] LONG,
    [ProductID] LONG,
    [StartPrice] CURRENCY,
    [CurrencyId] LONG,
    [ReservePrice] CURRENCY DEFAULT 0,
    [BuyItNowPrice] CURRENCY,
    [DonateToCharity] YESNO,
    [DonateToCharityName] TEXT(255),
    [DonateCharityPercentage] LONG,
    [Duration] LONG,
    [PrivateListing] YESNO,
    [ListingTime] DATETIME,
    [EndTime] DATETIME,
    [Quantity] LONG,
    [QuantitySold] LONG DEFAULT 0,
    [GalleryOption] YESNO,
    [GalleryFeatured] YESNO,
    [FeaturedPlus] YESNO,
    [PictureEnhancements] TEXT(50),
    [SuperSizePictures] YESNO,
    [PictureShow] YESNO,
    [PicturePack] YESNO,
    [Title] TEXT(255),
    [SubtitleUsed] YESNO,
    [Subtitle] TEXT(255),
    [Bold] YESNO,
    [Highlight] YESNO,
    [FeaturedCategoryAuction] YESNO,
    [HomePageFeatured] YESNO,
    [CounterType] LONG,
    [PaymentID] LONG,
    [PostageID] LONG,
    [Weight] CURRENCY,
    [PostageCost] CURRENCY,
    [InternationalPostageCost] CURRENCY,
    [PostalInsuranceOffered] YESNO,
    [PostalInsuranceCost] CURRENCY,
    [PostageDiscountOffered] YESNO,
    [ReturnsAccepted] YESNO,
    [ReturnsPolicyID] LONG,
    [PaymentInstructionsUsed] YESNO,
    [PaymentInstructionsID] LONG,
    [BidCount] LONG DEFAULT 0,
    [CurrentPrice] CURRENCY DEFAULT 0,
    [BestOfferEnabled] YESNO,
    [WatchCount] LONG DEFAULT 0,
    [MaxWatchCount] LONG,
    [MessageCount] LONG DEFAULT 0,
    [Ended] YESNO
);

CREATE TABLE [LostList] (
    [UserID] LONG,
    [ItemID] TEXT(50)
);

CREATE TABLE [Messages] (
    [MessageID] TEXT(50),
    [ItemID] TEXT(50),
    [SenderID] TEXT(50),
    [MessageStatus] TEXT(50),
    [QuestionType] TEXT(50),
    [MessageBody] MEMO
);

CREATE TABLE [PaymentInstructions] (
    [PaymentInstructionsID] COUNTER,
    [PaymentInstructions] MEMO
);

CREATE TABLE [Payments] (
    [PaymentID] COUNTER,
    [Paypal] YESNO,
    [PostalOrder_BankersDraft] YESNO,
    [PersonalCheque] YESNO,
    [OtherSeeDescription] YESNO,
    [CreditCards] YESNO,
    [Escrow] YESNO
);

CREATE TABLE [Paypal] (
    [PaypalID] COUNTER,
    [UserID] LONG,
    [EmailAddress] TEXT(255),
    [UserName] TEXT(50),
    [Password] TEXT(50)
);

CREATE TABLE [PostageCosts] (
    [PostageTypeID] LONG,
    [Weight] SINGLE,
    [Price] CURRENCY,
    [CompensationLevelID] LONG,
    [Threshold] LONG,
    [EachAdditional] LONG,
    [AdditionalCost] CURRENCY,
    [ToMax] LONG
);

CREATE TABLE [PostageTypes] (
    [PostageTypeID] COUNTER,
    [PostageTypeName] TEXT(100),
    [Cancelled] YESNO
);

CREATE TABLE [Preferences] (
    [PreferenceID] COUNTER,
    [PostageID] LONG,
    [PostToLocationsID] LONG DEFAULT 0,
    [PaymentInstructionsID] LONG,
    [ReturnsPolicyID] LONG,
    [PreferenceName] TEXT(50),
    [UserID] LONG,
    [PaypalID] LONG,
    [PaymentID] LONG
);

CREATE TABLE [PreviousCategories] (
    [PreviousCategoryID] COUNTER,
    [UserID] LONG,
    [CategoryName] TEXT(255),
    [CategoryID] LONG,
    [LastTimeUsed] DATETIME
);

CREATE TABLE [ReturnsPolicy] (
    [ReturnsPolicyID] COUNTER,
    [ReturnsPolicy] MEMO
);

CREATE TABLE [Searches] (
    [SearchID] COUNTER,
    [SearchString] TEXT(255),
    [InitialSearchTime] DATETIME,
    [LastSearchTime] DATETIME,
    [CategoryID] LONG,
    [UserID] LONG
);

CREATE TABLE [SearchResults] (
    [SearchID] LONG,
    [ItemID] TEXT(50)
);

CREATE TABLE [ShipLocations] (
    [SiteId] LONG,
    [ShipToLocationId] LONG,
    [ShipToLocationText] TEXT(50),
    [ShipToLocationName] TEXT(50),
    [GroupId] LONG,
    [MainGroup] YESNO,
    [ShipMain] YESNO
);

CREATE TABLE [SiteInfo] (
    [SiteId] LONG,
    [LanguageId] LONG
);

CREATE TABLE [SubSearches] (
    [SearchID] LONG,
    [SubSearchString] TEXT(255)
);

CREATE TABLE [TemplateCategories] (
    [CatId] LONG,
    [CategoryName] TEXT(255),
    [Parked] YESNO,
    [LanguageId] LONG,
    [CategoryId] LONG
);

CREATE TABLE [TemplateDownloads] (
    [TemplateId] LONG,
    [DownloadDate] DATETIME
);

CREATE TABLE [TemplateItems] (
    [SavedItemID] LONG,
    [IsGalleryItem] YESNO,
    [ItemTitle] TEXT(255),
    [ItemDescription] MEMO,
    [LocalItemPicture] TEXT(255),
    [RemoteItemPicture] TEXT(255)
);

CREATE TABLE [Templates] (
    [TemplateId] LONG,
    [Downloads] LONG,
    [PicFilename] TEXT(255),
    [TemplateFilename] TEXT(255),
    [CatId] LONG,
    [Version] LONG,
    [Author] TEXT(50),
    [SeasonId] LONG,
    [CreationDate] DATETIME,
    [Rating] LONG,
    [Parked] YESNO,
    [LanguageId] LONG,
    [TemplateString] MEMO,
    [Keywords] TEXT(255),
    [ListCount] LONG
);

CREATE TABLE [UnsoldItems] (
    [itemID] TEXT(50)
);

CREATE TABLE [UserPreferences] (
    [UserID] LONG,
    [SenderAddress] TEXT(255),
    [PicturesDir] TEXT(255),
    [ItemLocation] TEXT(50)
);

CREATE TABLE [Users] (
    [UserID] COUNTER,
    [UserName] TEXT(50),
    [Password] TEXT(50),
    [Token] MEMO,
    [Country] TEXT(50),
    [Currency] TEXT(3),
    [SiteId] LONG
);

CREATE TABLE [WatchList] (
    [UserID] LONG,
    [ItemID] TEXT(50),
    [Removed] YESNO
);

CREATE TABLE [Winners] (
    [BuyerUserID] TEXT(50),
    [UserID] LONG,
    [TransactionID] TEXT(50),
    [ListingID] TEXT(50),
    [CheckoutTime] DATETIME,
    [PaidTime] DATETIME,
    [PaidTimeSpecified] YESNO,
    [ShippedTime] DATETIME,
    [PaymentType] TEXT(50),
    [ShippingType] TEXT(50),
    [FinalPrice] CURRENCY,
    [CurrencyId] LONG,
    [ShippingPrice] CURRENCY,
    [CheckoutStatus] TEXT(50),
    [PaymentStatus] TEXT(50),
    [Shipped] YESNO,
    [Quantity] LONG,
    [FeedbackLeft] YESNO,
    [FeedbackID] LONG,
    [FeedbackReceived] YESNO,
    [RecFeedbackID] LONG,
    [Printed] YESNO,
    [Unpaid] YESNO
);

CREATE TABLE [WonList] (
    [UserID] LONG,
    [ItemID] TEXT(50)
);

-- Step 4 of CheckCreateDBEntries stores the gallery view in nvGallery24 before a later step
-- would add that column, so TemplateInfo comes with it.
CREATE TABLE [TemplateInfo] (
    [MultiPicsIndex] MEMO,
    [nvGallery24] MEMO
);
