Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAlerts = CType(MyBase.Tables("Alerts"),AlertsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlerts) Is Nothing) Then
                Me.tableAlerts.InitVars
            End If
        End If
        Me.tableAlertSounds = CType(MyBase.Tables("AlertSounds"),AlertSoundsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlertSounds) Is Nothing) Then
                Me.tableAlertSounds.InitVars
            End If
        End If
        Me.tableAlertTypes = CType(MyBase.Tables("AlertTypes"),AlertTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAlertTypes) Is Nothing) Then
                Me.tableAlertTypes.InitVars
            End If
        End If
        Me.tableBidList = CType(MyBase.Tables("BidList"),BidListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBidList) Is Nothing) Then
                Me.tableBidList.InitVars
            End If
        End If
        Me.tableCategories = CType(MyBase.Tables("Categories"),CategoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCategories) Is Nothing) Then
                Me.tableCategories.InitVars
            End If
        End If
        Me.tableCategoriesAttribute2CS = CType(MyBase.Tables("CategoriesAttribute2CS"),CategoriesAttribute2CSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCategoriesAttribute2CS) Is Nothing) Then
                Me.tableCategoriesAttribute2CS.InitVars
            End If
        End If
        Me.tableCatsAttributes = CType(MyBase.Tables("CatsAttributes"),CatsAttributesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatsAttributes) Is Nothing) Then
                Me.tableCatsAttributes.InitVars
            End If
        End If
        Me.tableCatsAttributeValues = CType(MyBase.Tables("CatsAttributeValues"),CatsAttributeValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatsAttributeValues) Is Nothing) Then
                Me.tableCatsAttributeValues.InitVars
            End If
        End If
        Me.tableCatsCharacteristicsSet = CType(MyBase.Tables("CatsCharacteristicsSet"),CatsCharacteristicsSetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatsCharacteristicsSet) Is Nothing) Then
                Me.tableCatsCharacteristicsSet.InitVars
            End If
        End If
        Me.tableCatsDependencies = CType(MyBase.Tables("CatsDependencies"),CatsDependenciesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatsDependencies) Is Nothing) Then
                Me.tableCatsDependencies.InitVars
            End If
        End If
        Me.tableCatsDependencyValues = CType(MyBase.Tables("CatsDependencyValues"),CatsDependencyValuesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCatsDependencyValues) Is Nothing) Then
                Me.tableCatsDependencyValues.InitVars
            End If
        End If
        Me.tableCurrentSettings = CType(MyBase.Tables("CurrentSettings"),CurrentSettingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCurrentSettings) Is Nothing) Then
                Me.tableCurrentSettings.InitVars
            End If
        End If
        Me.tableDatabaseVersion = CType(MyBase.Tables("DatabaseVersion"),DatabaseVersionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDatabaseVersion) Is Nothing) Then
                Me.tableDatabaseVersion.InitVars
            End If
        End If
        Me.tableeBayDetails_URL = CType(MyBase.Tables("eBayDetails_URL"),eBayDetails_URLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableeBayDetails_URL) Is Nothing) Then
                Me.tableeBayDetails_URL.InitVars
            End If
        End If
        Me.tableeBayUsers = CType(MyBase.Tables("eBayUsers"),eBayUsersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableeBayUsers) Is Nothing) Then
                Me.tableeBayUsers.InitVars
            End If
        End If
        Me.tableFeedback = CType(MyBase.Tables("Feedback"),FeedbackDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeedback) Is Nothing) Then
                Me.tableFeedback.InitVars
            End If
        End If
        Me.tableFeedbackText = CType(MyBase.Tables("FeedbackText"),FeedbackTextDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeedbackText) Is Nothing) Then
                Me.tableFeedbackText.InitVars
            End If
        End If
        Me.tableItems = CType(MyBase.Tables("Items"),ItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItems) Is Nothing) Then
                Me.tableItems.InitVars
            End If
        End If
        Me.tableItemSpecifics = CType(MyBase.Tables("ItemSpecifics"),ItemSpecificsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItemSpecifics) Is Nothing) Then
                Me.tableItemSpecifics.InitVars
            End If
        End If
        Me.tableItemsShipToLocations = CType(MyBase.Tables("ItemsShipToLocations"),ItemsShipToLocationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableItemsShipToLocations) Is Nothing) Then
                Me.tableItemsShipToLocations.InitVars
            End If
        End If
        Me.tableLastUpdates = CType(MyBase.Tables("LastUpdates"),LastUpdatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLastUpdates) Is Nothing) Then
                Me.tableLastUpdates.InitVars
            End If
        End If
        Me.tableListedAttributes = CType(MyBase.Tables("ListedAttributes"),ListedAttributesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListedAttributes) Is Nothing) Then
                Me.tableListedAttributes.InitVars
            End If
        End If
        Me.tableListedAttSet = CType(MyBase.Tables("ListedAttSet"),ListedAttSetDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListedAttSet) Is Nothing) Then
                Me.tableListedAttSet.InitVars
            End If
        End If
        Me.tableListedItems = CType(MyBase.Tables("ListedItems"),ListedItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListedItems) Is Nothing) Then
                Me.tableListedItems.InitVars
            End If
        End If
        Me.tableListingPictures = CType(MyBase.Tables("ListingPictures"),ListingPicturesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListingPictures) Is Nothing) Then
                Me.tableListingPictures.InitVars
            End If
        End If
        Me.tableListings = CType(MyBase.Tables("Listings"),ListingsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListings) Is Nothing) Then
                Me.tableListings.InitVars
            End If
        End If
        Me.tableLostList = CType(MyBase.Tables("LostList"),LostListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLostList) Is Nothing) Then
                Me.tableLostList.InitVars
            End If
        End If
        Me.tableMessages = CType(MyBase.Tables("Messages"),MessagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMessages) Is Nothing) Then
                Me.tableMessages.InitVars
            End If
        End If
        Me.tableMyeBay = CType(MyBase.Tables("MyeBay"),MyeBayDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMyeBay) Is Nothing) Then
                Me.tableMyeBay.InitVars
            End If
        End If
        Me.tableMyMessages = CType(MyBase.Tables("MyMessages"),MyMessagesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMyMessages) Is Nothing) Then
                Me.tableMyMessages.InitVars
            End If
        End If
        Me.tablePackaging = CType(MyBase.Tables("Packaging"),PackagingDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackaging) Is Nothing) Then
                Me.tablePackaging.InitVars
            End If
        End If
        Me.tablePaymentInstructions = CType(MyBase.Tables("PaymentInstructions"),PaymentInstructionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaymentInstructions) Is Nothing) Then
                Me.tablePaymentInstructions.InitVars
            End If
        End If
        Me.tablePayments = CType(MyBase.Tables("Payments"),PaymentsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePayments) Is Nothing) Then
                Me.tablePayments.InitVars
            End If
        End If
        Me.tablePaypal = CType(MyBase.Tables("Paypal"),PaypalDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePaypal) Is Nothing) Then
                Me.tablePaypal.InitVars
            End If
        End If
        Me.tablePictures = CType(MyBase.Tables("Pictures"),PicturesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePictures) Is Nothing) Then
                Me.tablePictures.InitVars
            End If
        End If
        Me.tablePopularKeywords = CType(MyBase.Tables("PopularKeywords"),PopularKeywordsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePopularKeywords) Is Nothing) Then
                Me.tablePopularKeywords.InitVars
            End If
        End If
        Me.tablePopularKeywordsResults = CType(MyBase.Tables("PopularKeywordsResults"),PopularKeywordsResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePopularKeywordsResults) Is Nothing) Then
                Me.tablePopularKeywordsResults.InitVars
            End If
        End If
        Me.tablePostage = CType(MyBase.Tables("Postage"),PostageDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePostage) Is Nothing) Then
                Me.tablePostage.InitVars
            End If
        End If
        Me.tablePostToLocations = CType(MyBase.Tables("PostToLocations"),PostToLocationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePostToLocations) Is Nothing) Then
                Me.tablePostToLocations.InitVars
            End If
        End If
        Me.tablePreferences = CType(MyBase.Tables("Preferences"),PreferencesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreferences) Is Nothing) Then
                Me.tablePreferences.InitVars
            End If
        End If
        Me.tablePreviousCategories = CType(MyBase.Tables("PreviousCategories"),PreviousCategoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePreviousCategories) Is Nothing) Then
                Me.tablePreviousCategories.InitVars
            End If
        End If
        Me.tableReturnsPolicy = CType(MyBase.Tables("ReturnsPolicy"),ReturnsPolicyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReturnsPolicy) Is Nothing) Then
                Me.tableReturnsPolicy.InitVars
            End If
        End If
        Me.tableSearches = CType(MyBase.Tables("Searches"),SearchesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSearches) Is Nothing) Then
                Me.tableSearches.InitVars
            End If
        End If
        Me.tableSearchResults = CType(MyBase.Tables("SearchResults"),SearchResultsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSearchResults) Is Nothing) Then
                Me.tableSearchResults.InitVars
            End If
        End If
        Me.tableShipGroups = CType(MyBase.Tables("ShipGroups"),ShipGroupsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShipGroups) Is Nothing) Then
                Me.tableShipGroups.InitVars
            End If
        End If
        Me.tableShipLocations = CType(MyBase.Tables("ShipLocations"),ShipLocationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShipLocations) Is Nothing) Then
                Me.tableShipLocations.InitVars
            End If
        End If
        Me.tableSiteInfo = CType(MyBase.Tables("SiteInfo"),SiteInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSiteInfo) Is Nothing) Then
                Me.tableSiteInfo.InitVars
            End If
        End If
        Me.tableSoldItems = CType(MyBase.Tables("SoldItems"),SoldItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSoldItems) Is Nothing) Then
                Me.tableSoldItems.InitVars
            End If
        End If
        Me.tableSplashes = CType(MyBase.Tables("Splashes"),SplashesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSplashes) Is Nothing) Then
                Me.tableSplashes.InitVars
            End If
        End If
        Me.tableSubItems = CType(MyBase.Tables("SubItems"),SubItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubItems) Is Nothing) Then
                Me.tableSubItems.InitVars
            End If
        End If
        Me.tableSubmissions = CType(MyBase.Tables("Submissions"),SubmissionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubmissions) Is Nothing) Then
                Me.tableSubmissions.InitVars
            End If
        End If
        Me.tableSubSearches = CType(MyBase.Tables("SubSearches"),SubSearchesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSubSearches) Is Nothing) Then
                Me.tableSubSearches.InitVars
            End If
        End If
        Me.tableTemplateCategories = CType(MyBase.Tables("TemplateCategories"),TemplateCategoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTemplateCategories) Is Nothing) Then
                Me.tableTemplateCategories.InitVars
            End If
        End If
        Me.tableTemplateDownloads = CType(MyBase.Tables("TemplateDownloads"),TemplateDownloadsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTemplateDownloads) Is Nothing) Then
                Me.tableTemplateDownloads.InitVars
            End If
        End If
        Me.tableTemplateItems = CType(MyBase.Tables("TemplateItems"),TemplateItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTemplateItems) Is Nothing) Then
                Me.tableTemplateItems.InitVars
            End If
        End If
        Me.tableTemplates = CType(MyBase.Tables("Templates"),TemplatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTemplates) Is Nothing) Then
                Me.tableTemplates.InitVars
            End If
        End If
        Me.tableUnsoldItems = CType(MyBase.Tables("UnsoldItems"),UnsoldItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUnsoldItems) Is Nothing) Then
                Me.tableUnsoldItems.InitVars
            End If
        End If
        Me.tableUserPreferences = CType(MyBase.Tables("UserPreferences"),UserPreferencesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserPreferences) Is Nothing) Then
                Me.tableUserPreferences.InitVars
            End If
        End If
        Me.tableUsers = CType(MyBase.Tables("Users"),UsersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsers) Is Nothing) Then
                Me.tableUsers.InitVars
            End If
        End If
        Me.tableWatchList = CType(MyBase.Tables("WatchList"),WatchListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWatchList) Is Nothing) Then
                Me.tableWatchList.InitVars
            End If
        End If
        Me.tableWinners = CType(MyBase.Tables("Winners"),WinnersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWinners) Is Nothing) Then
                Me.tableWinners.InitVars
            End If
        End If
        Me.tableWonList = CType(MyBase.Tables("WonList"),WonListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWonList) Is Nothing) Then
                Me.tableWonList.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "dalriraDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dalriraDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAlerts = New AlertsDataTable()
        MyBase.Tables.Add(Me.tableAlerts)
        Me.tableAlertSounds = New AlertSoundsDataTable()
        MyBase.Tables.Add(Me.tableAlertSounds)
        Me.tableAlertTypes = New AlertTypesDataTable()
        MyBase.Tables.Add(Me.tableAlertTypes)
        Me.tableBidList = New BidListDataTable()
        MyBase.Tables.Add(Me.tableBidList)
        Me.tableCategories = New CategoriesDataTable()
        MyBase.Tables.Add(Me.tableCategories)
        Me.tableCategoriesAttribute2CS = New CategoriesAttribute2CSDataTable()
        MyBase.Tables.Add(Me.tableCategoriesAttribute2CS)
        Me.tableCatsAttributes = New CatsAttributesDataTable()
        MyBase.Tables.Add(Me.tableCatsAttributes)
        Me.tableCatsAttributeValues = New CatsAttributeValuesDataTable()
        MyBase.Tables.Add(Me.tableCatsAttributeValues)
        Me.tableCatsCharacteristicsSet = New CatsCharacteristicsSetDataTable()
        MyBase.Tables.Add(Me.tableCatsCharacteristicsSet)
        Me.tableCatsDependencies = New CatsDependenciesDataTable()
        MyBase.Tables.Add(Me.tableCatsDependencies)
        Me.tableCatsDependencyValues = New CatsDependencyValuesDataTable()
        MyBase.Tables.Add(Me.tableCatsDependencyValues)
        Me.tableCurrentSettings = New CurrentSettingsDataTable()
        MyBase.Tables.Add(Me.tableCurrentSettings)
        Me.tableDatabaseVersion = New DatabaseVersionDataTable()
        MyBase.Tables.Add(Me.tableDatabaseVersion)
        Me.tableeBayDetails_URL = New eBayDetails_URLDataTable()
        MyBase.Tables.Add(Me.tableeBayDetails_URL)
        Me.tableeBayUsers = New eBayUsersDataTable()
        MyBase.Tables.Add(Me.tableeBayUsers)
        Me.tableFeedback = New FeedbackDataTable()
        MyBase.Tables.Add(Me.tableFeedback)
        Me.tableFeedbackText = New FeedbackTextDataTable()
        MyBase.Tables.Add(Me.tableFeedbackText)
        Me.tableItems = New ItemsDataTable()
        MyBase.Tables.Add(Me.tableItems)
        Me.tableItemSpecifics = New ItemSpecificsDataTable()
        MyBase.Tables.Add(Me.tableItemSpecifics)
        Me.tableItemsShipToLocations = New ItemsShipToLocationsDataTable()
        MyBase.Tables.Add(Me.tableItemsShipToLocations)
        Me.tableLastUpdates = New LastUpdatesDataTable()
        MyBase.Tables.Add(Me.tableLastUpdates)
        Me.tableListedAttributes = New ListedAttributesDataTable()
        MyBase.Tables.Add(Me.tableListedAttributes)
        Me.tableListedAttSet = New ListedAttSetDataTable()
        MyBase.Tables.Add(Me.tableListedAttSet)
        Me.tableListedItems = New ListedItemsDataTable()
        MyBase.Tables.Add(Me.tableListedItems)
        Me.tableListingPictures = New ListingPicturesDataTable()
        MyBase.Tables.Add(Me.tableListingPictures)
        Me.tableListings = New ListingsDataTable()
        MyBase.Tables.Add(Me.tableListings)
        Me.tableLostList = New LostListDataTable()
        MyBase.Tables.Add(Me.tableLostList)
        Me.tableMessages = New MessagesDataTable()
        MyBase.Tables.Add(Me.tableMessages)
        Me.tableMyeBay = New MyeBayDataTable()
        MyBase.Tables.Add(Me.tableMyeBay)
        Me.tableMyMessages = New MyMessagesDataTable()
        MyBase.Tables.Add(Me.tableMyMessages)
        Me.tablePackaging = New PackagingDataTable()
        MyBase.Tables.Add(Me.tablePackaging)
        Me.tablePaymentInstructions = New PaymentInstructionsDataTable()
        MyBase.Tables.Add(Me.tablePaymentInstructions)
        Me.tablePayments = New PaymentsDataTable()
        MyBase.Tables.Add(Me.tablePayments)
        Me.tablePaypal = New PaypalDataTable()
        MyBase.Tables.Add(Me.tablePaypal)
        Me.tablePictures = New PicturesDataTable()
        MyBase.Tables.Add(Me.tablePictures)
        Me.tablePopularKeywords = New PopularKeywordsDataTable()
        MyBase.Tables.Add(Me.tablePopularKeywords)
        Me.tablePopularKeywordsResults = New PopularKeywordsResultsDataTable()
        MyBase.Tables.Add(Me.tablePopularKeywordsResults)
        Me.tablePostage = New PostageDataTable()
        MyBase.Tables.Add(Me.tablePostage)
        Me.tablePostToLocations = New PostToLocationsDataTable()
        MyBase.Tables.Add(Me.tablePostToLocations)
        Me.tablePreferences = New PreferencesDataTable()
        MyBase.Tables.Add(Me.tablePreferences)
        Me.tablePreviousCategories = New PreviousCategoriesDataTable()
        MyBase.Tables.Add(Me.tablePreviousCategories)
        Me.tableReturnsPolicy = New ReturnsPolicyDataTable()
        MyBase.Tables.Add(Me.tableReturnsPolicy)
        Me.tableSearches = New SearchesDataTable()
        MyBase.Tables.Add(Me.tableSearches)
        Me.tableSearchResults = New SearchResultsDataTable()
        MyBase.Tables.Add(Me.tableSearchResults)
        Me.tableShipGroups = New ShipGroupsDataTable()
        MyBase.Tables.Add(Me.tableShipGroups)
        Me.tableShipLocations = New ShipLocationsDataTable()
        MyBase.Tables.Add(Me.tableShipLocations)
        Me.tableSiteInfo = New SiteInfoDataTable()
        MyBase.Tables.Add(Me.tableSiteInfo)
        Me.tableSoldItems = New SoldItemsDataTable()
        MyBase.Tables.Add(Me.tableSoldItems)
        Me.tableSplashes = New SplashesDataTable()
        MyBase.Tables.Add(Me.tableSplashes)
        Me.tableSubItems = New SubItemsDataTable()
        MyBase.Tables.Add(Me.tableSubItems)
        Me.tableSubmissions = New SubmissionsDataTable()
        MyBase.Tables.Add(Me.tableSubmissions)
        Me.tableSubSearches = New SubSearchesDataTable()
        MyBase.Tables.Add(Me.tableSubSearches)
        Me.tableTemplateCategories = New TemplateCategoriesDataTable()
        MyBase.Tables.Add(Me.tableTemplateCategories)
        Me.tableTemplateDownloads = New TemplateDownloadsDataTable()
        MyBase.Tables.Add(Me.tableTemplateDownloads)
        Me.tableTemplateItems = New TemplateItemsDataTable()
        MyBase.Tables.Add(Me.tableTemplateItems)
        Me.tableTemplates = New TemplatesDataTable()
        MyBase.Tables.Add(Me.tableTemplates)
        Me.tableUnsoldItems = New UnsoldItemsDataTable()
        MyBase.Tables.Add(Me.tableUnsoldItems)
        Me.tableUserPreferences = New UserPreferencesDataTable()
        MyBase.Tables.Add(Me.tableUserPreferences)
        Me.tableUsers = New UsersDataTable()
        MyBase.Tables.Add(Me.tableUsers)
        Me.tableWatchList = New WatchListDataTable()
        MyBase.Tables.Add(Me.tableWatchList)
        Me.tableWinners = New WinnersDataTable()
        MyBase.Tables.Add(Me.tableWinners)
        Me.tableWonList = New WonListDataTable()
        MyBase.Tables.Add(Me.tableWonList)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAlerts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAlertSounds() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAlertTypes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeBidList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCategories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCategoriesAttribute2CS() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCatsAttributes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCatsAttributeValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCatsCharacteristicsSet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCatsDependencies() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCatsDependencyValues() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeCurrentSettings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeDatabaseVersion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeeBayDetails_URL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeeBayUsers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeFeedback() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeFeedbackText() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeItemSpecifics() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeItemsShipToLocations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeLastUpdates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeListedAttributes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeListedAttSet() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeListedItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeListingPictures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeListings() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeLostList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeMessages() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeMyeBay() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeMyMessages() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePackaging() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePaymentInstructions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePayments() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePaypal() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePictures() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePopularKeywords() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePopularKeywordsResults() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePostage() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePostToLocations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePreferences() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializePreviousCategories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeReturnsPolicy() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSearches() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSearchResults() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeShipGroups() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeShipLocations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSiteInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSoldItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSplashes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSubItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSubmissions() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeSubSearches() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeTemplateCategories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeTemplateDownloads() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeTemplateItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeTemplates() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUnsoldItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUserPreferences() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeUsers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeWatchList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeWinners() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeWonList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
