Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class ListedItemsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingType() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ListingTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingType' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ListingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ListingTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingTime' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ListingTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingItemId() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ListingItemIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingItemId' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ListingItemIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateItem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.TemplateItemColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateItem' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.TemplateItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Template() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.TemplateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Template' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.TemplateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.TemplateIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateId' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.TemplateIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateCategoryId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.TemplateCategoryIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateCategoryId' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.TemplateCategoryIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AuctionDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.AuctionDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuctionDescription' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.AuctionDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AdditionalInformation() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.AdditionalInformationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AdditionalInformation' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.AdditionalInformationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MainCategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.MainCategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MainCategoryID' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.MainCategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SecondaryCategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.SecondaryCategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondaryCategoryID' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.SecondaryCategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ItemTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemTitle' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ItemTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Subtitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.SubtitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Subtitle' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.SubtitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ItemDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemDescription' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ItemDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartingPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.StartingPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartingPrice' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.StartingPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartingPriceCurrency() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.StartingPriceCurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartingPriceCurrency' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.StartingPriceCurrencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReservePrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ReservePriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReservePrice' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ReservePriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuyItNowPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.BuyItNowPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyItNowPrice' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.BuyItNowPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EnableBestOffer() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.EnableBestOfferColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EnableBestOffer' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.EnableBestOfferColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ImmediatePayment() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ImmediatePaymentColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ImmediatePayment' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ImmediatePaymentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DonateToCharity() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.DonateToCharityColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DonateToCharity' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.DonateToCharityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DonateToCharityName() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.DonateToCharityNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DonateToCharityName' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.DonateToCharityNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DonateCharityPercentage() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.DonateCharityPercentageColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DonateCharityPercentage' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.DonateCharityPercentageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.DurationColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.DurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrivateListing() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PrivateListingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrivateListing' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PrivateListingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Quantity() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.QuantityColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Quantity' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.QuantityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GalleryPictureFilename() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.GalleryPictureFilenameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GalleryPictureFilename' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.GalleryPictureFilenameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Enhancements() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.EnhancementsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Enhancements' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.EnhancementsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GalleryOption() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.GalleryOptionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GalleryOption' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.GalleryOptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GalleryFeatured() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.GalleryFeaturedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GalleryFeatured' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.GalleryFeaturedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeaturedPlus() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.FeaturedPlusColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeaturedPlus' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.FeaturedPlusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SuperSizePictures() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.SuperSizePicturesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SuperSizePictures' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.SuperSizePicturesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PictureShow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PictureShowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureShow' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PictureShowColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PicturePack() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PicturePackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PicturePack' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PicturePackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Bold() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.BoldColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Bold' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.BoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Highlight() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.HighlightColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Highlight' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.HighlightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeaturedCategoryAuction() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.FeaturedCategoryAuctionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeaturedCategoryAuction' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.FeaturedCategoryAuctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property HomePageFeatured() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.HomePageFeaturedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HomePageFeatured' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.HomePageFeaturedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CounterType() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.CounterTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CounterType' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.CounterTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Weight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.WeightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Weight' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.WeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingService1() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingService1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingService1' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingService1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingService2() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingService2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingService2' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingService2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingService3() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.ShippingService3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingService3' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.ShippingService3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageCost1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.PostageCost1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageCost1' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.PostageCost1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
