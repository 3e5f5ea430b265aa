Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListingsRow
        Inherits Global.System.Data.DataRow
        
        Private tableListings As ListingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeaturedCategoryAuction() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.FeaturedCategoryAuctionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeaturedCategoryAuction' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.FeaturedCategoryAuctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HomePageFeatured() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.HomePageFeaturedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HomePageFeatured' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.HomePageFeaturedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.CounterTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CounterType' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.CounterTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.PaymentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PaymentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.PostageIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PostageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListings.WeightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListings.PostageCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageCost' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PostageCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InternationalPostageCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListings.InternationalPostageCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InternationalPostageCost' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.InternationalPostageCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostalInsuranceOffered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.PostalInsuranceOfferedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalInsuranceOffered' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PostalInsuranceOfferedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostalInsuranceCost() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListings.PostalInsuranceCostColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalInsuranceCost' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PostalInsuranceCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageDiscountOffered() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.PostageDiscountOfferedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageDiscountOffered' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PostageDiscountOfferedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsAccepted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.ReturnsAcceptedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsAccepted' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.ReturnsAcceptedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsPolicyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.ReturnsPolicyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsPolicyID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.ReturnsPolicyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentInstructionsUsed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.PaymentInstructionsUsedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentInstructionsUsed' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PaymentInstructionsUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentInstructionsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.PaymentInstructionsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentInstructionsID' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.PaymentInstructionsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BidCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.BidCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BidCount' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.BidCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListings.CurrentPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentPrice' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.CurrentPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BestOfferEnabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.BestOfferEnabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BestOfferEnabled' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.BestOfferEnabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WatchCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.WatchCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WatchCount' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.WatchCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxWatchCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.MaxWatchCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxWatchCount' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.MaxWatchCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessageCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListings.MessageCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessageCount' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.MessageCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ended() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListings.EndedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ended' in table 'Listings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListings.EndedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.ListingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingIDNull()
            Me(Me.tableListings.ListingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateIdNull() As Boolean
            Return Me.IsNull(Me.tableListings.TemplateIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateIdNull()
            Me(Me.tableListings.TemplateIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableListings.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProductIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.ProductIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProductIDNull()
            Me(Me.tableListings.ProductIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartPriceNull() As Boolean
            Return Me.IsNull(Me.tableListings.StartPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartPriceNull()
            Me(Me.tableListings.StartPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrencyIdNull() As Boolean
            Return Me.IsNull(Me.tableListings.CurrencyIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrencyIdNull()
            Me(Me.tableListings.CurrencyIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReservePriceNull() As Boolean
            Return Me.IsNull(Me.tableListings.ReservePriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReservePriceNull()
            Me(Me.tableListings.ReservePriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBuyItNowPriceNull() As Boolean
            Return Me.IsNull(Me.tableListings.BuyItNowPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBuyItNowPriceNull()
            Me(Me.tableListings.BuyItNowPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDonateToCharityNull() As Boolean
            Return Me.IsNull(Me.tableListings.DonateToCharityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDonateToCharityNull()
            Me(Me.tableListings.DonateToCharityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDonateToCharityNameNull() As Boolean
            Return Me.IsNull(Me.tableListings.DonateToCharityNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDonateToCharityNameNull()
            Me(Me.tableListings.DonateToCharityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDonateCharityPercentageNull() As Boolean
            Return Me.IsNull(Me.tableListings.DonateCharityPercentageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDonateCharityPercentageNull()
            Me(Me.tableListings.DonateCharityPercentageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableListings.DurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableListings.DurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrivateListingNull() As Boolean
            Return Me.IsNull(Me.tableListings.PrivateListingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrivateListingNull()
            Me(Me.tableListings.PrivateListingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingTimeNull() As Boolean
            Return Me.IsNull(Me.tableListings.ListingTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingTimeNull()
            Me(Me.tableListings.ListingTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull(Me.tableListings.EndTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEndTimeNull()
            Me(Me.tableListings.EndTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableListings.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityNull()
            Me(Me.tableListings.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantitySoldNull() As Boolean
            Return Me.IsNull(Me.tableListings.QuantitySoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantitySoldNull()
            Me(Me.tableListings.QuantitySoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGalleryOptionNull() As Boolean
            Return Me.IsNull(Me.tableListings.GalleryOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGalleryOptionNull()
            Me(Me.tableListings.GalleryOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGalleryFeaturedNull() As Boolean
            Return Me.IsNull(Me.tableListings.GalleryFeaturedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGalleryFeaturedNull()
            Me(Me.tableListings.GalleryFeaturedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeaturedPlusNull() As Boolean
            Return Me.IsNull(Me.tableListings.FeaturedPlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeaturedPlusNull()
            Me(Me.tableListings.FeaturedPlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureEnhancementsNull() As Boolean
            Return Me.IsNull(Me.tableListings.PictureEnhancementsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureEnhancementsNull()
            Me(Me.tableListings.PictureEnhancementsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSuperSizePicturesNull() As Boolean
            Return Me.IsNull(Me.tableListings.SuperSizePicturesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSuperSizePicturesNull()
            Me(Me.tableListings.SuperSizePicturesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureShowNull() As Boolean
            Return Me.IsNull(Me.tableListings.PictureShowColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureShowNull()
            Me(Me.tableListings.PictureShowColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPicturePackNull() As Boolean
            Return Me.IsNull(Me.tableListings.PicturePackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPicturePackNull()
            Me(Me.tableListings.PicturePackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableListings.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableListings.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubtitleUsedNull() As Boolean
            Return Me.IsNull(Me.tableListings.SubtitleUsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubtitleUsedNull()
            Me(Me.tableListings.SubtitleUsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubtitleNull() As Boolean
            Return Me.IsNull(Me.tableListings.SubtitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubtitleNull()
            Me(Me.tableListings.SubtitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBoldNull() As Boolean
            Return Me.IsNull(Me.tableListings.BoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBoldNull()
            Me(Me.tableListings.BoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHighlightNull() As Boolean
            Return Me.IsNull(Me.tableListings.HighlightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHighlightNull()
            Me(Me.tableListings.HighlightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeaturedCategoryAuctionNull() As Boolean
            Return Me.IsNull(Me.tableListings.FeaturedCategoryAuctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeaturedCategoryAuctionNull()
            Me(Me.tableListings.FeaturedCategoryAuctionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHomePageFeaturedNull() As Boolean
            Return Me.IsNull(Me.tableListings.HomePageFeaturedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHomePageFeaturedNull()
            Me(Me.tableListings.HomePageFeaturedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCounterTypeNull() As Boolean
            Return Me.IsNull(Me.tableListings.CounterTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCounterTypeNull()
            Me(Me.tableListings.CounterTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.PaymentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentIDNull()
            Me(Me.tableListings.PaymentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.PostageIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageIDNull()
            Me(Me.tableListings.PostageIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWeightNull() As Boolean
            Return Me.IsNull(Me.tableListings.WeightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWeightNull()
            Me(Me.tableListings.WeightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageCostNull() As Boolean
            Return Me.IsNull(Me.tableListings.PostageCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageCostNull()
            Me(Me.tableListings.PostageCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInternationalPostageCostNull() As Boolean
            Return Me.IsNull(Me.tableListings.InternationalPostageCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInternationalPostageCostNull()
            Me(Me.tableListings.InternationalPostageCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostalInsuranceOfferedNull() As Boolean
            Return Me.IsNull(Me.tableListings.PostalInsuranceOfferedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostalInsuranceOfferedNull()
            Me(Me.tableListings.PostalInsuranceOfferedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostalInsuranceCostNull() As Boolean
            Return Me.IsNull(Me.tableListings.PostalInsuranceCostColumn)
        End Function
        
    End Class
    
End Class
