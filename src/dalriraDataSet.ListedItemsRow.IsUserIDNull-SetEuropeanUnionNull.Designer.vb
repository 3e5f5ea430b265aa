Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListedItemsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableListedItems.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingTimeNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ListingTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingTimeNull()
            Me(Me.tableListedItems.ListingTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingItemIdNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ListingItemIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingItemIdNull()
            Me(Me.tableListedItems.ListingItemIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateItemNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.TemplateItemColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateItemNull()
            Me(Me.tableListedItems.TemplateItemColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.TemplateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateNull()
            Me(Me.tableListedItems.TemplateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateIdNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.TemplateIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateIdNull()
            Me(Me.tableListedItems.TemplateIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateCategoryIdNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.TemplateCategoryIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateCategoryIdNull()
            Me(Me.tableListedItems.TemplateCategoryIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAuctionDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.AuctionDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAuctionDescriptionNull()
            Me(Me.tableListedItems.AuctionDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAdditionalInformationNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.AdditionalInformationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAdditionalInformationNull()
            Me(Me.tableListedItems.AdditionalInformationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMainCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.MainCategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMainCategoryIDNull()
            Me(Me.tableListedItems.MainCategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSecondaryCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.SecondaryCategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSecondaryCategoryIDNull()
            Me(Me.tableListedItems.SecondaryCategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemTitleNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ItemTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemTitleNull()
            Me(Me.tableListedItems.ItemTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubtitleNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.SubtitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubtitleNull()
            Me(Me.tableListedItems.SubtitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ItemDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemDescriptionNull()
            Me(Me.tableListedItems.ItemDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartingPriceNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.StartingPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartingPriceNull()
            Me(Me.tableListedItems.StartingPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartingPriceCurrencyNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.StartingPriceCurrencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartingPriceCurrencyNull()
            Me(Me.tableListedItems.StartingPriceCurrencyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReservePriceNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ReservePriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReservePriceNull()
            Me(Me.tableListedItems.ReservePriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBuyItNowPriceNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.BuyItNowPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBuyItNowPriceNull()
            Me(Me.tableListedItems.BuyItNowPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnableBestOfferNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.EnableBestOfferColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnableBestOfferNull()
            Me(Me.tableListedItems.EnableBestOfferColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsImmediatePaymentNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ImmediatePaymentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetImmediatePaymentNull()
            Me(Me.tableListedItems.ImmediatePaymentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDonateToCharityNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.DonateToCharityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDonateToCharityNull()
            Me(Me.tableListedItems.DonateToCharityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDonateToCharityNameNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.DonateToCharityNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDonateToCharityNameNull()
            Me(Me.tableListedItems.DonateToCharityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDonateCharityPercentageNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.DonateCharityPercentageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDonateCharityPercentageNull()
            Me(Me.tableListedItems.DonateCharityPercentageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.DurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableListedItems.DurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrivateListingNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PrivateListingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrivateListingNull()
            Me(Me.tableListedItems.PrivateListingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityNull()
            Me(Me.tableListedItems.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGalleryPictureFilenameNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.GalleryPictureFilenameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGalleryPictureFilenameNull()
            Me(Me.tableListedItems.GalleryPictureFilenameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEnhancementsNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.EnhancementsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEnhancementsNull()
            Me(Me.tableListedItems.EnhancementsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGalleryOptionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.GalleryOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGalleryOptionNull()
            Me(Me.tableListedItems.GalleryOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGalleryFeaturedNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.GalleryFeaturedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGalleryFeaturedNull()
            Me(Me.tableListedItems.GalleryFeaturedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeaturedPlusNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.FeaturedPlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeaturedPlusNull()
            Me(Me.tableListedItems.FeaturedPlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSuperSizePicturesNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.SuperSizePicturesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSuperSizePicturesNull()
            Me(Me.tableListedItems.SuperSizePicturesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureShowNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PictureShowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureShowNull()
            Me(Me.tableListedItems.PictureShowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPicturePackNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PicturePackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPicturePackNull()
            Me(Me.tableListedItems.PicturePackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBoldNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.BoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBoldNull()
            Me(Me.tableListedItems.BoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHighlightNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.HighlightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHighlightNull()
            Me(Me.tableListedItems.HighlightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeaturedCategoryAuctionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.FeaturedCategoryAuctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeaturedCategoryAuctionNull()
            Me(Me.tableListedItems.FeaturedCategoryAuctionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHomePageFeaturedNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.HomePageFeaturedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHomePageFeaturedNull()
            Me(Me.tableListedItems.HomePageFeaturedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCounterTypeNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.CounterTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCounterTypeNull()
            Me(Me.tableListedItems.CounterTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.WeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeightNull()
            Me(Me.tableListedItems.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingService1Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingService1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingService1Null()
            Me(Me.tableListedItems.ShippingService1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingService2Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingService2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingService2Null()
            Me(Me.tableListedItems.ShippingService2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingService3Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.ShippingService3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingService3Null()
            Me(Me.tableListedItems.ShippingService3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageCost1Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostageCost1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageCost1Null()
            Me(Me.tableListedItems.PostageCost1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageCost2Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostageCost2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageCost2Null()
            Me(Me.tableListedItems.PostageCost2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageCost3Null() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostageCost3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageCost3Null()
            Me(Me.tableListedItems.PostageCost3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInternationalPostageCostNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.InternationalPostageCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInternationalPostageCostNull()
            Me(Me.tableListedItems.InternationalPostageCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostalInsuranceOfferedNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostalInsuranceOfferedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostalInsuranceOfferedNull()
            Me(Me.tableListedItems.PostalInsuranceOfferedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostalInsuranceCostNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostalInsuranceCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostalInsuranceCostNull()
            Me(Me.tableListedItems.PostalInsuranceCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageDiscountOfferedNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostageDiscountOfferedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageDiscountOfferedNull()
            Me(Me.tableListedItems.PostageDiscountOfferedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnsAcceptedNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ReturnsAcceptedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnsAcceptedNull()
            Me(Me.tableListedItems.ReturnsAcceptedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnsPolicyNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.ReturnsPolicyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnsPolicyNull()
            Me(Me.tableListedItems.ReturnsPolicyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentInstructionsUsedNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PaymentInstructionsUsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentInstructionsUsedNull()
            Me(Me.tableListedItems.PaymentInstructionsUsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentInstructionsNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PaymentInstructionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentInstructionsNull()
            Me(Me.tableListedItems.PaymentInstructionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceOptionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.InsuranceOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceOptionNull()
            Me(Me.tableListedItems.InsuranceOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceFeeNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.InsuranceFeeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceFeeNull()
            Me(Me.tableListedItems.InsuranceFeeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInsuranceTotalNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.InsuranceTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInsuranceTotalNull()
            Me(Me.tableListedItems.InsuranceTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocationNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.LocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocationNull()
            Me(Me.tableListedItems.LocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaypalNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PaypalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaypalNull()
            Me(Me.tableListedItems.PaypalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostalOrder_BankersDraftNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PostalOrder_BankersDraftColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostalOrder_BankersDraftNull()
            Me(Me.tableListedItems.PostalOrder_BankersDraftColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPersonalChequeNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PersonalChequeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPersonalChequeNull()
            Me(Me.tableListedItems.PersonalChequeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOtherSeeDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.OtherSeeDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOtherSeeDescriptionNull()
            Me(Me.tableListedItems.OtherSeeDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditCardsNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.CreditCardsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditCardsNull()
            Me(Me.tableListedItems.CreditCardsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEscrowNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.EscrowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEscrowNull()
            Me(Me.tableListedItems.EscrowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaypalEmailAddressNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.PaypalEmailAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaypalEmailAddressNull()
            Me(Me.tableListedItems.PaypalEmailAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorldwideNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.WorldwideColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorldwideNull()
            Me(Me.tableListedItems.WorldwideColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNorthSouthAmericaNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.NorthSouthAmericaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNorthSouthAmericaNull()
            Me(Me.tableListedItems.NorthSouthAmericaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitedStatesNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.UnitedStatesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitedStatesNull()
            Me(Me.tableListedItems.UnitedStatesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCanadaNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.CanadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCanadaNull()
            Me(Me.tableListedItems.CanadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEuropeNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.EuropeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEuropeNull()
            Me(Me.tableListedItems.EuropeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEuropeanUnionNull() As Boolean
            Return Me.IsNull(Me.tableListedItems.EuropeanUnionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEuropeanUnionNull()
            Me(Me.tableListedItems.EuropeanUnionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
