Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListedItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrivateListingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrivateListing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GalleryPictureFilenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGalleryPictureFilename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnhancementsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnhancements
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GalleryOptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGalleryOption
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GalleryFeaturedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGalleryFeatured
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeaturedPlusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeaturedPlus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SuperSizePicturesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuperSizePictures
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureShowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureShow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PicturePackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicturePack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HighlightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHighlight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeaturedCategoryAuctionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeaturedCategoryAuction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HomePageFeaturedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePageFeatured
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CounterTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCounterType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingService1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingService1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingService2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingService2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingService3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingService3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageCost1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageCost1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageCost2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageCost2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageCost3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageCost3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InternationalPostageCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternationalPostageCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostalInsuranceOfferedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalInsuranceOffered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostalInsuranceCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalInsuranceCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageDiscountOfferedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageDiscountOffered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReturnsAcceptedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnsAccepted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReturnsPolicyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnsPolicy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentInstructionsUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentInstructionsUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentInstructionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentInstructions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceOptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsuranceOption
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceFeeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsuranceFee
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InsuranceTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInsuranceTotal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaypalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaypal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostalOrder_BankersDraftColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalOrder_BankersDraft
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PersonalChequeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonalCheque
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OtherSeeDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOtherSeeDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditCardsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditCards
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EscrowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEscrow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaypalEmailAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaypalEmailAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorldwideColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorldwide
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NorthSouthAmericaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNorthSouthAmerica
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitedStatesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitedStates
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CanadaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCanada
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EuropeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEurope
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EuropeanUnionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEuropeanUnion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IrelandColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIreland
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFrance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GermanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGermany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AsiaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AustraliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAustralia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property JapanColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJapan
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MexicoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMexico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocalPickupOnlyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalPickupOnly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingType1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingType1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCost1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCost1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingServicePriority1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingServicePriority1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCost2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCost2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingServicePriority2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingServicePriority2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingType3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingType3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCost3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCost3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingServicePriority3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingServicePriority3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListedItemsRow
            Get
                Return CType(Me.Rows(index),ListedItemsRow)
            End Get
        End Property
        
        Public Event ListedItemsRowChanging As ListedItemsRowChangeEventHandler
        
        Public Event ListedItemsRowChanged As ListedItemsRowChangeEventHandler
        
        Public Event ListedItemsRowDeleting As ListedItemsRowChangeEventHandler
        
        Public Event ListedItemsRowDeleted As ListedItemsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListedItemsRow(ByVal row As ListedItemsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListedItemsRow( _
                    ByVal ListingType As String,  _
                    ByVal UserID As Integer,  _
                    ByVal ListingTime As Date,  _
                    ByVal ListingItemId As String,  _
                    ByVal TemplateItem As Boolean,  _
                    ByVal Template As String,  _
                    ByVal TemplateId As Integer,  _
                    ByVal TemplateCategoryId As Integer,  _
                    ByVal AuctionDescription As String,  _
                    ByVal AdditionalInformation As String,  _
                    ByVal MainCategoryID As Integer,  _
                    ByVal SecondaryCategoryID As Integer,  _
                    ByVal ItemTitle As String,  _
                    ByVal Subtitle As String,  _
                    ByVal ItemDescription As String,  _
                    ByVal StartingPrice As Decimal,  _
                    ByVal StartingPriceCurrency As String,  _
                    ByVal ReservePrice As Decimal,  _
                    ByVal BuyItNowPrice As Decimal,  _
                    ByVal EnableBestOffer As Boolean,  _
                    ByVal ImmediatePayment As Boolean,  _
                    ByVal DonateToCharity As Boolean,  _
                    ByVal DonateToCharityName As String,  _
                    ByVal DonateCharityPercentage As Integer,  _
                    ByVal Duration As Integer,  _
                    ByVal PrivateListing As Boolean,  _
                    ByVal Quantity As Integer,  _
                    ByVal GalleryPictureFilename As String,  _
                    ByVal Enhancements As String,  _
                    ByVal GalleryOption As Boolean,  _
                    ByVal GalleryFeatured As Boolean,  _
                    ByVal FeaturedPlus As Boolean,  _
                    ByVal SuperSizePictures As Boolean,  _
                    ByVal PictureShow As Boolean,  _
                    ByVal PicturePack As Boolean,  _
                    ByVal Bold As Boolean,  _
                    ByVal Highlight As Boolean,  _
                    ByVal FeaturedCategoryAuction As Boolean,  _
                    ByVal HomePageFeatured As Boolean,  _
                    ByVal CounterType As String,  _
                    ByVal Weight As Decimal,  _
                    ByVal ShippingService1 As String,  _
                    ByVal ShippingService2 As String,  _
                    ByVal ShippingService3 As String,  _
                    ByVal PostageCost1 As Decimal,  _
                    ByVal PostageCost2 As Decimal,  _
                    ByVal PostageCost3 As Decimal,  _
                    ByVal InternationalPostageCost As Decimal,  _
                    ByVal PostalInsuranceOffered As Boolean,  _
                    ByVal PostalInsuranceCost As Decimal,  _
                    ByVal PostageDiscountOffered As Boolean,  _
                    ByVal ReturnsAccepted As Boolean,  _
                    ByVal ReturnsPolicy As String,  _
                    ByVal PaymentInstructionsUsed As Boolean,  _
                    ByVal PaymentInstructions As String,  _
                    ByVal InsuranceOption As String,  _
                    ByVal InsuranceFee As Decimal,  _
                    ByVal InsuranceTotal As Decimal,  _
                    ByVal Location As String,  _
                    ByVal Paypal As Boolean,  _
                    ByVal PostalOrder_BankersDraft As Boolean,  _
                    ByVal PersonalCheque As Boolean,  _
                    ByVal OtherSeeDescription As Boolean,  _
                    ByVal CreditCards As Boolean,  _
                    ByVal Escrow As Boolean,  _
                    ByVal PaypalEmailAddress As String,  _
                    ByVal Worldwide As Boolean,  _
                    ByVal NorthSouthAmerica As Boolean,  _
                    ByVal UnitedStates As Boolean,  _
                    ByVal Canada As Boolean,  _
                    ByVal Europe As Boolean,  _
                    ByVal EuropeanUnion As Boolean,  _
                    ByVal Ireland As Boolean,  _
                    ByVal France As Boolean,  _
                    ByVal Germany As Boolean,  _
                    ByVal Asia As Boolean,  _
                    ByVal Australia As Boolean,  _
                    ByVal Japan As Boolean,  _
                    ByVal Mexico As Boolean,  _
                    ByVal LocalPickupOnly As Boolean,  _
                    ByVal ShippingType1 As String,  _
                    ByVal ShippingCost1 As Decimal,  _
                    ByVal ShippingServicePriority1 As Integer,  _
                    ByVal ShippingType2 As String,  _
                    ByVal ShippingCost2 As Decimal,  _
                    ByVal ShippingServicePriority2 As Integer,  _
                    ByVal ShippingType3 As String,  _
                    ByVal ShippingCost3 As Decimal,  _
                    ByVal ShippingServicePriority3 As Integer) As ListedItemsRow
            Dim rowListedItemsRow As ListedItemsRow = CType(Me.NewRow,ListedItemsRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ListingType, UserID, ListingTime, ListingItemId, TemplateItem, Template, TemplateId, TemplateCategoryId, AuctionDescription, AdditionalInformation, MainCategoryID, SecondaryCategoryID, ItemTitle, Subtitle, ItemDescription, StartingPrice, StartingPriceCurrency, ReservePrice, BuyItNowPrice, EnableBestOffer, ImmediatePayment, DonateToCharity, DonateToCharityName, DonateCharityPercentage, Duration, PrivateListing, Quantity, GalleryPictureFilename, Enhancements, GalleryOption, GalleryFeatured, FeaturedPlus, SuperSizePictures, PictureShow, PicturePack, Bold, Highlight, FeaturedCategoryAuction, HomePageFeatured, CounterType, Weight, ShippingService1, ShippingService2, ShippingService3, PostageCost1, PostageCost2, PostageCost3, InternationalPostageCost, PostalInsuranceOffered, PostalInsuranceCost, PostageDiscountOffered, ReturnsAccepted, ReturnsPolicy, PaymentInstructionsUsed, PaymentInstructions, InsuranceOption, InsuranceFee, InsuranceTotal, Location, Paypal, PostalOrder_BankersDraft, PersonalCheque, OtherSeeDescription, CreditCards, Escrow, PaypalEmailAddress, Worldwide, NorthSouthAmerica, UnitedStates, Canada, Europe, EuropeanUnion, Ireland, France, Germany, Asia, Australia, Japan, Mexico, LocalPickupOnly, ShippingType1, ShippingCost1, ShippingServicePriority1, ShippingType2, ShippingCost2, ShippingServicePriority2, ShippingType3, ShippingCost3, ShippingServicePriority3}
            rowListedItemsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListedItemsRow)
            Return rowListedItemsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListedItemsDataTable = CType(MyBase.Clone,ListedItemsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListedItemsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSavedItemID = MyBase.Columns("SavedItemID")
            Me.columnListingType = MyBase.Columns("ListingType")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnListingTime = MyBase.Columns("ListingTime")
            Me.columnListingItemId = MyBase.Columns("ListingItemId")
            Me.columnTemplateItem = MyBase.Columns("TemplateItem")
            Me.columnTemplate = MyBase.Columns("Template")
            Me.columnTemplateId = MyBase.Columns("TemplateId")
            Me.columnTemplateCategoryId = MyBase.Columns("TemplateCategoryId")
            Me.columnAuctionDescription = MyBase.Columns("AuctionDescription")
            Me.columnAdditionalInformation = MyBase.Columns("AdditionalInformation")
            Me.columnMainCategoryID = MyBase.Columns("MainCategoryID")
            Me.columnSecondaryCategoryID = MyBase.Columns("SecondaryCategoryID")
            Me.columnItemTitle = MyBase.Columns("ItemTitle")
            Me.columnSubtitle = MyBase.Columns("Subtitle")
            Me.columnItemDescription = MyBase.Columns("ItemDescription")
            Me.columnStartingPrice = MyBase.Columns("StartingPrice")
            Me.columnStartingPriceCurrency = MyBase.Columns("StartingPriceCurrency")
            Me.columnReservePrice = MyBase.Columns("ReservePrice")
            Me.columnBuyItNowPrice = MyBase.Columns("BuyItNowPrice")
            Me.columnEnableBestOffer = MyBase.Columns("EnableBestOffer")
            Me.columnImmediatePayment = MyBase.Columns("ImmediatePayment")
            Me.columnDonateToCharity = MyBase.Columns("DonateToCharity")
            Me.columnDonateToCharityName = MyBase.Columns("DonateToCharityName")
            Me.columnDonateCharityPercentage = MyBase.Columns("DonateCharityPercentage")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnPrivateListing = MyBase.Columns("PrivateListing")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnGalleryPictureFilename = MyBase.Columns("GalleryPictureFilename")
            Me.columnEnhancements = MyBase.Columns("Enhancements")
            Me.columnGalleryOption = MyBase.Columns("GalleryOption")
            Me.columnGalleryFeatured = MyBase.Columns("GalleryFeatured")
            Me.columnFeaturedPlus = MyBase.Columns("FeaturedPlus")
            Me.columnSuperSizePictures = MyBase.Columns("SuperSizePictures")
            Me.columnPictureShow = MyBase.Columns("PictureShow")
            Me.columnPicturePack = MyBase.Columns("PicturePack")
            Me.columnBold = MyBase.Columns("Bold")
            Me.columnHighlight = MyBase.Columns("Highlight")
            Me.columnFeaturedCategoryAuction = MyBase.Columns("FeaturedCategoryAuction")
            Me.columnHomePageFeatured = MyBase.Columns("HomePageFeatured")
            Me.columnCounterType = MyBase.Columns("CounterType")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnShippingService1 = MyBase.Columns("ShippingService1")
            Me.columnShippingService2 = MyBase.Columns("ShippingService2")
            Me.columnShippingService3 = MyBase.Columns("ShippingService3")
            Me.columnPostageCost1 = MyBase.Columns("PostageCost1")
            Me.columnPostageCost2 = MyBase.Columns("PostageCost2")
            Me.columnPostageCost3 = MyBase.Columns("PostageCost3")
            Me.columnInternationalPostageCost = MyBase.Columns("InternationalPostageCost")
            Me.columnPostalInsuranceOffered = MyBase.Columns("PostalInsuranceOffered")
            Me.columnPostalInsuranceCost = MyBase.Columns("PostalInsuranceCost")
            Me.columnPostageDiscountOffered = MyBase.Columns("PostageDiscountOffered")
            Me.columnReturnsAccepted = MyBase.Columns("ReturnsAccepted")
            Me.columnReturnsPolicy = MyBase.Columns("ReturnsPolicy")
            Me.columnPaymentInstructionsUsed = MyBase.Columns("PaymentInstructionsUsed")
            Me.columnPaymentInstructions = MyBase.Columns("PaymentInstructions")
            Me.columnInsuranceOption = MyBase.Columns("InsuranceOption")
            Me.columnInsuranceFee = MyBase.Columns("InsuranceFee")
            Me.columnInsuranceTotal = MyBase.Columns("InsuranceTotal")
            Me.columnLocation = MyBase.Columns("Location")
            Me.columnPaypal = MyBase.Columns("Paypal")
            Me.columnPostalOrder_BankersDraft = MyBase.Columns("PostalOrder_BankersDraft")
            Me.columnPersonalCheque = MyBase.Columns("PersonalCheque")
            Me.columnOtherSeeDescription = MyBase.Columns("OtherSeeDescription")
            Me.columnCreditCards = MyBase.Columns("CreditCards")
            Me.columnEscrow = MyBase.Columns("Escrow")
            Me.columnPaypalEmailAddress = MyBase.Columns("PaypalEmailAddress")
            Me.columnWorldwide = MyBase.Columns("Worldwide")
            Me.columnNorthSouthAmerica = MyBase.Columns("NorthSouthAmerica")
            Me.columnUnitedStates = MyBase.Columns("UnitedStates")
            Me.columnCanada = MyBase.Columns("Canada")
            Me.columnEurope = MyBase.Columns("Europe")
            Me.columnEuropeanUnion = MyBase.Columns("EuropeanUnion")
            Me.columnIreland = MyBase.Columns("Ireland")
            Me.columnFrance = MyBase.Columns("France")
            Me.columnGermany = MyBase.Columns("Germany")
            Me.columnAsia = MyBase.Columns("Asia")
            Me.columnAustralia = MyBase.Columns("Australia")
            Me.columnJapan = MyBase.Columns("Japan")
            Me.columnMexico = MyBase.Columns("Mexico")
            Me.columnLocalPickupOnly = MyBase.Columns("LocalPickupOnly")
            Me.columnShippingType1 = MyBase.Columns("ShippingType1")
            Me.columnShippingCost1 = MyBase.Columns("ShippingCost1")
            Me.columnShippingServicePriority1 = MyBase.Columns("ShippingServicePriority1")
            Me.columnShippingType2 = MyBase.Columns("ShippingType2")
            Me.columnShippingCost2 = MyBase.Columns("ShippingCost2")
            Me.columnShippingServicePriority2 = MyBase.Columns("ShippingServicePriority2")
            Me.columnShippingType3 = MyBase.Columns("ShippingType3")
            Me.columnShippingCost3 = MyBase.Columns("ShippingCost3")
            Me.columnShippingServicePriority3 = MyBase.Columns("ShippingServicePriority3")
        End Sub
        
    End Class
    
End Class
