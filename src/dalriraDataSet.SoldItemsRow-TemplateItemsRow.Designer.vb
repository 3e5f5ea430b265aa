Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SoldItemsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecFeedbackIDNull()
            Me(Me.tableSoldItems.RecFeedbackIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBuyerUserNameNull() As Boolean
            Return Me.IsNull(Me.tableSoldItems.BuyerUserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBuyerUserNameNull()
            Me(Me.tableSoldItems.BuyerUserNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SplashesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSplashes As SplashesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSplashes = CType(Me.Table,SplashesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SplashId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSplashes.SplashIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SplashId' in table 'Splashes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSplashes.SplashIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Shown() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSplashes.ShownColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Shown' in table 'Splashes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSplashes.ShownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShown() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSplashes.DateShownColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShown' in table 'Splashes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSplashes.DateShownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumberOfTimesShown() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSplashes.NumberOfTimesShownColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumberOfTimesShown' in table 'Splashes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSplashes.NumberOfTimesShownColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplashIdNull() As Boolean
            Return Me.IsNull(Me.tableSplashes.SplashIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplashIdNull()
            Me(Me.tableSplashes.SplashIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShownNull() As Boolean
            Return Me.IsNull(Me.tableSplashes.ShownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShownNull()
            Me(Me.tableSplashes.ShownColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateShownNull() As Boolean
            Return Me.IsNull(Me.tableSplashes.DateShownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateShownNull()
            Me(Me.tableSplashes.DateShownColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumberOfTimesShownNull() As Boolean
            Return Me.IsNull(Me.tableSplashes.NumberOfTimesShownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumberOfTimesShownNull()
            Me(Me.tableSplashes.NumberOfTimesShownColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubItems As SubItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubItems = CType(Me.Table,SubItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubItemID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubItems.SubItemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubItemID' in table 'SubItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubItems.SubItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property itemid() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubItems.itemidColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'itemid' in table 'SubItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubItems.itemidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubItems.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'SubItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubItems.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubItems.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'SubItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubItems.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Position() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubItems.PositionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Position' in table 'SubItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubItems.PositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubItemIDNull() As Boolean
            Return Me.IsNull(Me.tableSubItems.SubItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubItemIDNull()
            Me(Me.tableSubItems.SubItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsitemidNull() As Boolean
            Return Me.IsNull(Me.tableSubItems.itemidColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetitemidNull()
            Me(Me.tableSubItems.itemidColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableSubItems.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTitleNull()
            Me(Me.tableSubItems.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableSubItems.DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescriptionNull()
            Me(Me.tableSubItems.DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPositionNull() As Boolean
            Return Me.IsNull(Me.tableSubItems.PositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPositionNull()
            Me(Me.tableSubItems.PositionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubmissionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubmissions As SubmissionsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubmissions = CType(Me.Table,SubmissionsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubmissions.ListingIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingID' in table 'Submissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubmissions.ListingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeSubmitted() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSubmissions.TimeSubmittedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeSubmitted' in table 'Submissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubmissions.TimeSubmittedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableSubmissions.ListingPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingPrice' in table 'Submissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubmissions.ListingPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingPriceCurrency() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubmissions.ListingPriceCurrencyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingPriceCurrency' in table 'Submissions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubmissions.ListingPriceCurrencyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingIDNull() As Boolean
            Return Me.IsNull(Me.tableSubmissions.ListingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingIDNull()
            Me(Me.tableSubmissions.ListingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeSubmittedNull() As Boolean
            Return Me.IsNull(Me.tableSubmissions.TimeSubmittedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeSubmittedNull()
            Me(Me.tableSubmissions.TimeSubmittedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingPriceNull() As Boolean
            Return Me.IsNull(Me.tableSubmissions.ListingPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingPriceNull()
            Me(Me.tableSubmissions.ListingPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingPriceCurrencyNull() As Boolean
            Return Me.IsNull(Me.tableSubmissions.ListingPriceCurrencyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingPriceCurrencyNull()
            Me(Me.tableSubmissions.ListingPriceCurrencyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SubSearchesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSubSearches As SubSearchesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSubSearches = CType(Me.Table,SubSearchesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSubSearches.SearchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SearchID' in table 'SubSearches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubSearches.SearchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubSearchString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSubSearches.SubSearchStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubSearchString' in table 'SubSearches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSubSearches.SubSearchStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchIDNull() As Boolean
            Return Me.IsNull(Me.tableSubSearches.SearchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchIDNull()
            Me(Me.tableSubSearches.SearchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubSearchStringNull() As Boolean
            Return Me.IsNull(Me.tableSubSearches.SubSearchStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubSearchStringNull()
            Me(Me.tableSubSearches.SubSearchStringColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TemplateCategoriesRow
        Inherits Global.System.Data.DataRow
        
        Private tableTemplateCategories As TemplateCategoriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTemplateCategories = CType(Me.Table,TemplateCategoriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CatId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTemplateCategories.CatIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CatId' in table 'TemplateCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateCategories.CatIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplateCategories.CategoryNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryName' in table 'TemplateCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateCategories.CategoryNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Parked() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTemplateCategories.ParkedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Parked' in table 'TemplateCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateCategories.ParkedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LanguageId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTemplateCategories.LanguageIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LanguageId' in table 'TemplateCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateCategories.LanguageIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTemplateCategories.CategoryIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryId' in table 'TemplateCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateCategories.CategoryIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCatIdNull() As Boolean
            Return Me.IsNull(Me.tableTemplateCategories.CatIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCatIdNull()
            Me(Me.tableTemplateCategories.CatIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNameNull() As Boolean
            Return Me.IsNull(Me.tableTemplateCategories.CategoryNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNameNull()
            Me(Me.tableTemplateCategories.CategoryNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParkedNull() As Boolean
            Return Me.IsNull(Me.tableTemplateCategories.ParkedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParkedNull()
            Me(Me.tableTemplateCategories.ParkedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLanguageIdNull() As Boolean
            Return Me.IsNull(Me.tableTemplateCategories.LanguageIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLanguageIdNull()
            Me(Me.tableTemplateCategories.LanguageIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIdNull() As Boolean
            Return Me.IsNull(Me.tableTemplateCategories.CategoryIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIdNull()
            Me(Me.tableTemplateCategories.CategoryIdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class TemplateDownloadsRow
        Inherits Global.System.Data.DataRow
        
        Private tableTemplateDownloads As TemplateDownloadsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTemplateDownloads = CType(Me.Table,TemplateDownloadsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTemplateDownloads.TemplateIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateId' in table 'TemplateDownloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateDownloads.TemplateIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DownloadDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTemplateDownloads.DownloadDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DownloadDate' in table 'TemplateDownloads' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateDownloads.DownloadDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateIdNull() As Boolean
            Return Me.IsNull(Me.tableTemplateDownloads.TemplateIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateIdNull()
            Me(Me.tableTemplateDownloads.TemplateIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDownloadDateNull() As Boolean
            Return Me.IsNull(Me.tableTemplateDownloads.DownloadDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDownloadDateNull()
            Me(Me.tableTemplateDownloads.DownloadDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TemplateItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableTemplateItems As TemplateItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTemplateItems = CType(Me.Table,TemplateItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SavedItemID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTemplateItems.SavedItemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SavedItemID' in table 'TemplateItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateItems.SavedItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsGalleryItem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTemplateItems.IsGalleryItemColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsGalleryItem' in table 'TemplateItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateItems.IsGalleryItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableTemplateItems.ItemTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemTitle' in table 'TemplateItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTemplateItems.ItemTitleColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
