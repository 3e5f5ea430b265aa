Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dalriraDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAlerts As AlertsDataTable
    
    Private tableAlertSounds As AlertSoundsDataTable
    
    Private tableAlertTypes As AlertTypesDataTable
    
    Private tableBidList As BidListDataTable
    
    Private tableCategories As CategoriesDataTable
    
    Private tableCategoriesAttribute2CS As CategoriesAttribute2CSDataTable
    
    Private tableCatsAttributes As CatsAttributesDataTable
    
    Private tableCatsAttributeValues As CatsAttributeValuesDataTable
    
    Private tableCatsCharacteristicsSet As CatsCharacteristicsSetDataTable
    
    Private tableCatsDependencies As CatsDependenciesDataTable
    
    Private tableCatsDependencyValues As CatsDependencyValuesDataTable
    
    Private tableCurrentSettings As CurrentSettingsDataTable
    
    Private tableDatabaseVersion As DatabaseVersionDataTable
    
    Private tableeBayDetails_URL As eBayDetails_URLDataTable
    
    Private tableeBayUsers As eBayUsersDataTable
    
    Private tableFeedback As FeedbackDataTable
    
    Private tableFeedbackText As FeedbackTextDataTable
    
    Private tableItems As ItemsDataTable
    
    Private tableItemSpecifics As ItemSpecificsDataTable
    
    Private tableItemsShipToLocations As ItemsShipToLocationsDataTable
    
    Private tableLastUpdates As LastUpdatesDataTable
    
    Private tableListedAttributes As ListedAttributesDataTable
    
    Private tableListedAttSet As ListedAttSetDataTable
    
    Private tableListedItems As ListedItemsDataTable
    
    Private tableListingPictures As ListingPicturesDataTable
    
    Private tableListings As ListingsDataTable
    
    Private tableLostList As LostListDataTable
    
    Private tableMessages As MessagesDataTable
    
    Private tableMyeBay As MyeBayDataTable
    
    Private tableMyMessages As MyMessagesDataTable
    
    Private tablePackaging As PackagingDataTable
    
    Private tablePaymentInstructions As PaymentInstructionsDataTable
    
    Private tablePayments As PaymentsDataTable
    
    Private tablePaypal As PaypalDataTable
    
    Private tablePictures As PicturesDataTable
    
    Private tablePopularKeywords As PopularKeywordsDataTable
    
    Private tablePopularKeywordsResults As PopularKeywordsResultsDataTable
    
    Private tablePostage As PostageDataTable
    
    Private tablePostToLocations As PostToLocationsDataTable
    
    Private tablePreferences As PreferencesDataTable
    
    Private tablePreviousCategories As PreviousCategoriesDataTable
    
    Private tableReturnsPolicy As ReturnsPolicyDataTable
    
    Private tableSearches As SearchesDataTable
    
    Private tableSearchResults As SearchResultsDataTable
    
    Private tableShipGroups As ShipGroupsDataTable
    
    Private tableShipLocations As ShipLocationsDataTable
    
    Private tableSiteInfo As SiteInfoDataTable
    
    Private tableSoldItems As SoldItemsDataTable
    
    Private tableSplashes As SplashesDataTable
    
    Private tableSubItems As SubItemsDataTable
    
    Private tableSubmissions As SubmissionsDataTable
    
    Private tableSubSearches As SubSearchesDataTable
    
    Private tableTemplateCategories As TemplateCategoriesDataTable
    
    Private tableTemplateDownloads As TemplateDownloadsDataTable
    
    Private tableTemplateItems As TemplateItemsDataTable
    
    Private tableTemplates As TemplatesDataTable
    
    Private tableUnsoldItems As UnsoldItemsDataTable
    
    Private tableUserPreferences As UserPreferencesDataTable
    
    Private tableUsers As UsersDataTable
    
    Private tableWatchList As WatchListDataTable
    
    Private tableWinners As WinnersDataTable
    
    Private tableWonList As WonListDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Alerts")) Is Nothing) Then
                MyBase.Tables.Add(New AlertsDataTable(ds.Tables("Alerts")))
            End If
            If (Not (ds.Tables("AlertSounds")) Is Nothing) Then
                MyBase.Tables.Add(New AlertSoundsDataTable(ds.Tables("AlertSounds")))
            End If
            If (Not (ds.Tables("AlertTypes")) Is Nothing) Then
                MyBase.Tables.Add(New AlertTypesDataTable(ds.Tables("AlertTypes")))
            End If
            If (Not (ds.Tables("BidList")) Is Nothing) Then
                MyBase.Tables.Add(New BidListDataTable(ds.Tables("BidList")))
            End If
            If (Not (ds.Tables("Categories")) Is Nothing) Then
                MyBase.Tables.Add(New CategoriesDataTable(ds.Tables("Categories")))
            End If
            If (Not (ds.Tables("CategoriesAttribute2CS")) Is Nothing) Then
                MyBase.Tables.Add(New CategoriesAttribute2CSDataTable(ds.Tables("CategoriesAttribute2CS")))
            End If
            If (Not (ds.Tables("CatsAttributes")) Is Nothing) Then
                MyBase.Tables.Add(New CatsAttributesDataTable(ds.Tables("CatsAttributes")))
            End If
            If (Not (ds.Tables("CatsAttributeValues")) Is Nothing) Then
                MyBase.Tables.Add(New CatsAttributeValuesDataTable(ds.Tables("CatsAttributeValues")))
            End If
            If (Not (ds.Tables("CatsCharacteristicsSet")) Is Nothing) Then
                MyBase.Tables.Add(New CatsCharacteristicsSetDataTable(ds.Tables("CatsCharacteristicsSet")))
            End If
            If (Not (ds.Tables("CatsDependencies")) Is Nothing) Then
                MyBase.Tables.Add(New CatsDependenciesDataTable(ds.Tables("CatsDependencies")))
            End If
            If (Not (ds.Tables("CatsDependencyValues")) Is Nothing) Then
                MyBase.Tables.Add(New CatsDependencyValuesDataTable(ds.Tables("CatsDependencyValues")))
            End If
            If (Not (ds.Tables("CurrentSettings")) Is Nothing) Then
                MyBase.Tables.Add(New CurrentSettingsDataTable(ds.Tables("CurrentSettings")))
            End If
            If (Not (ds.Tables("DatabaseVersion")) Is Nothing) Then
                MyBase.Tables.Add(New DatabaseVersionDataTable(ds.Tables("DatabaseVersion")))
            End If
            If (Not (ds.Tables("eBayDetails_URL")) Is Nothing) Then
                MyBase.Tables.Add(New eBayDetails_URLDataTable(ds.Tables("eBayDetails_URL")))
            End If
            If (Not (ds.Tables("eBayUsers")) Is Nothing) Then
                MyBase.Tables.Add(New eBayUsersDataTable(ds.Tables("eBayUsers")))
            End If
            If (Not (ds.Tables("Feedback")) Is Nothing) Then
                MyBase.Tables.Add(New FeedbackDataTable(ds.Tables("Feedback")))
            End If
            If (Not (ds.Tables("FeedbackText")) Is Nothing) Then
                MyBase.Tables.Add(New FeedbackTextDataTable(ds.Tables("FeedbackText")))
            End If
            If (Not (ds.Tables("Items")) Is Nothing) Then
                MyBase.Tables.Add(New ItemsDataTable(ds.Tables("Items")))
            End If
            If (Not (ds.Tables("ItemSpecifics")) Is Nothing) Then
                MyBase.Tables.Add(New ItemSpecificsDataTable(ds.Tables("ItemSpecifics")))
            End If
            If (Not (ds.Tables("ItemsShipToLocations")) Is Nothing) Then
                MyBase.Tables.Add(New ItemsShipToLocationsDataTable(ds.Tables("ItemsShipToLocations")))
            End If
            If (Not (ds.Tables("LastUpdates")) Is Nothing) Then
                MyBase.Tables.Add(New LastUpdatesDataTable(ds.Tables("LastUpdates")))
            End If
            If (Not (ds.Tables("ListedAttributes")) Is Nothing) Then
                MyBase.Tables.Add(New ListedAttributesDataTable(ds.Tables("ListedAttributes")))
            End If
            If (Not (ds.Tables("ListedAttSet")) Is Nothing) Then
                MyBase.Tables.Add(New ListedAttSetDataTable(ds.Tables("ListedAttSet")))
            End If
            If (Not (ds.Tables("ListedItems")) Is Nothing) Then
                MyBase.Tables.Add(New ListedItemsDataTable(ds.Tables("ListedItems")))
            End If
            If (Not (ds.Tables("ListingPictures")) Is Nothing) Then
                MyBase.Tables.Add(New ListingPicturesDataTable(ds.Tables("ListingPictures")))
            End If
            If (Not (ds.Tables("Listings")) Is Nothing) Then
                MyBase.Tables.Add(New ListingsDataTable(ds.Tables("Listings")))
            End If
            If (Not (ds.Tables("LostList")) Is Nothing) Then
                MyBase.Tables.Add(New LostListDataTable(ds.Tables("LostList")))
            End If
            If (Not (ds.Tables("Messages")) Is Nothing) Then
                MyBase.Tables.Add(New MessagesDataTable(ds.Tables("Messages")))
            End If
            If (Not (ds.Tables("MyeBay")) Is Nothing) Then
                MyBase.Tables.Add(New MyeBayDataTable(ds.Tables("MyeBay")))
            End If
            If (Not (ds.Tables("MyMessages")) Is Nothing) Then
                MyBase.Tables.Add(New MyMessagesDataTable(ds.Tables("MyMessages")))
            End If
            If (Not (ds.Tables("Packaging")) Is Nothing) Then
                MyBase.Tables.Add(New PackagingDataTable(ds.Tables("Packaging")))
            End If
            If (Not (ds.Tables("PaymentInstructions")) Is Nothing) Then
                MyBase.Tables.Add(New PaymentInstructionsDataTable(ds.Tables("PaymentInstructions")))
            End If
            If (Not (ds.Tables("Payments")) Is Nothing) Then
                MyBase.Tables.Add(New PaymentsDataTable(ds.Tables("Payments")))
            End If
            If (Not (ds.Tables("Paypal")) Is Nothing) Then
                MyBase.Tables.Add(New PaypalDataTable(ds.Tables("Paypal")))
            End If
            If (Not (ds.Tables("Pictures")) Is Nothing) Then
                MyBase.Tables.Add(New PicturesDataTable(ds.Tables("Pictures")))
            End If
            If (Not (ds.Tables("PopularKeywords")) Is Nothing) Then
                MyBase.Tables.Add(New PopularKeywordsDataTable(ds.Tables("PopularKeywords")))
            End If
            If (Not (ds.Tables("PopularKeywordsResults")) Is Nothing) Then
                MyBase.Tables.Add(New PopularKeywordsResultsDataTable(ds.Tables("PopularKeywordsResults")))
            End If
            If (Not (ds.Tables("Postage")) Is Nothing) Then
                MyBase.Tables.Add(New PostageDataTable(ds.Tables("Postage")))
            End If
            If (Not (ds.Tables("PostToLocations")) Is Nothing) Then
                MyBase.Tables.Add(New PostToLocationsDataTable(ds.Tables("PostToLocations")))
            End If
            If (Not (ds.Tables("Preferences")) Is Nothing) Then
                MyBase.Tables.Add(New PreferencesDataTable(ds.Tables("Preferences")))
            End If
            If (Not (ds.Tables("PreviousCategories")) Is Nothing) Then
                MyBase.Tables.Add(New PreviousCategoriesDataTable(ds.Tables("PreviousCategories")))
            End If
            If (Not (ds.Tables("ReturnsPolicy")) Is Nothing) Then
                MyBase.Tables.Add(New ReturnsPolicyDataTable(ds.Tables("ReturnsPolicy")))
            End If
            If (Not (ds.Tables("Searches")) Is Nothing) Then
                MyBase.Tables.Add(New SearchesDataTable(ds.Tables("Searches")))
            End If
            If (Not (ds.Tables("SearchResults")) Is Nothing) Then
                MyBase.Tables.Add(New SearchResultsDataTable(ds.Tables("SearchResults")))
            End If
            If (Not (ds.Tables("ShipGroups")) Is Nothing) Then
                MyBase.Tables.Add(New ShipGroupsDataTable(ds.Tables("ShipGroups")))
            End If
            If (Not (ds.Tables("ShipLocations")) Is Nothing) Then
                MyBase.Tables.Add(New ShipLocationsDataTable(ds.Tables("ShipLocations")))
            End If
            If (Not (ds.Tables("SiteInfo")) Is Nothing) Then
                MyBase.Tables.Add(New SiteInfoDataTable(ds.Tables("SiteInfo")))
            End If
            If (Not (ds.Tables("SoldItems")) Is Nothing) Then
                MyBase.Tables.Add(New SoldItemsDataTable(ds.Tables("SoldItems")))
            End If
            If (Not (ds.Tables("Splashes")) Is Nothing) Then
                MyBase.Tables.Add(New SplashesDataTable(ds.Tables("Splashes")))
            End If
            If (Not (ds.Tables("SubItems")) Is Nothing) Then
                MyBase.Tables.Add(New SubItemsDataTable(ds.Tables("SubItems")))
            End If
            If (Not (ds.Tables("Submissions")) Is Nothing) Then
                MyBase.Tables.Add(New SubmissionsDataTable(ds.Tables("Submissions")))
            End If
            If (Not (ds.Tables("SubSearches")) Is Nothing) Then
                MyBase.Tables.Add(New SubSearchesDataTable(ds.Tables("SubSearches")))
            End If
            If (Not (ds.Tables("TemplateCategories")) Is Nothing) Then
                MyBase.Tables.Add(New TemplateCategoriesDataTable(ds.Tables("TemplateCategories")))
            End If
            If (Not (ds.Tables("TemplateDownloads")) Is Nothing) Then
                MyBase.Tables.Add(New TemplateDownloadsDataTable(ds.Tables("TemplateDownloads")))
            End If
            If (Not (ds.Tables("TemplateItems")) Is Nothing) Then
                MyBase.Tables.Add(New TemplateItemsDataTable(ds.Tables("TemplateItems")))
            End If
            If (Not (ds.Tables("Templates")) Is Nothing) Then
                MyBase.Tables.Add(New TemplatesDataTable(ds.Tables("Templates")))
            End If
            If (Not (ds.Tables("UnsoldItems")) Is Nothing) Then
                MyBase.Tables.Add(New UnsoldItemsDataTable(ds.Tables("UnsoldItems")))
            End If
            If (Not (ds.Tables("UserPreferences")) Is Nothing) Then
                MyBase.Tables.Add(New UserPreferencesDataTable(ds.Tables("UserPreferences")))
            End If
            If (Not (ds.Tables("Users")) Is Nothing) Then
                MyBase.Tables.Add(New UsersDataTable(ds.Tables("Users")))
            End If
            If (Not (ds.Tables("WatchList")) Is Nothing) Then
                MyBase.Tables.Add(New WatchListDataTable(ds.Tables("WatchList")))
            End If
            If (Not (ds.Tables("Winners")) Is Nothing) Then
                MyBase.Tables.Add(New WinnersDataTable(ds.Tables("Winners")))
            End If
            If (Not (ds.Tables("WonList")) Is Nothing) Then
                MyBase.Tables.Add(New WonListDataTable(ds.Tables("WonList")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Alerts() As AlertsDataTable
        Get
            Return Me.tableAlerts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AlertSounds() As AlertSoundsDataTable
        Get
            Return Me.tableAlertSounds
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AlertTypes() As AlertTypesDataTable
        Get
            Return Me.tableAlertTypes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BidList() As BidListDataTable
        Get
            Return Me.tableBidList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Categories() As CategoriesDataTable
        Get
            Return Me.tableCategories
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CategoriesAttribute2CS() As CategoriesAttribute2CSDataTable
        Get
            Return Me.tableCategoriesAttribute2CS
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatsAttributes() As CatsAttributesDataTable
        Get
            Return Me.tableCatsAttributes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatsAttributeValues() As CatsAttributeValuesDataTable
        Get
            Return Me.tableCatsAttributeValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatsCharacteristicsSet() As CatsCharacteristicsSetDataTable
        Get
            Return Me.tableCatsCharacteristicsSet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatsDependencies() As CatsDependenciesDataTable
        Get
            Return Me.tableCatsDependencies
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CatsDependencyValues() As CatsDependencyValuesDataTable
        Get
            Return Me.tableCatsDependencyValues
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CurrentSettings() As CurrentSettingsDataTable
        Get
            Return Me.tableCurrentSettings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DatabaseVersion() As DatabaseVersionDataTable
        Get
            Return Me.tableDatabaseVersion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property eBayDetails_URL() As eBayDetails_URLDataTable
        Get
            Return Me.tableeBayDetails_URL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property eBayUsers() As eBayUsersDataTable
        Get
            Return Me.tableeBayUsers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Feedback() As FeedbackDataTable
        Get
            Return Me.tableFeedback
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeedbackText() As FeedbackTextDataTable
        Get
            Return Me.tableFeedbackText
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Items() As ItemsDataTable
        Get
            Return Me.tableItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemSpecifics() As ItemSpecificsDataTable
        Get
            Return Me.tableItemSpecifics
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ItemsShipToLocations() As ItemsShipToLocationsDataTable
        Get
            Return Me.tableItemsShipToLocations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LastUpdates() As LastUpdatesDataTable
        Get
            Return Me.tableLastUpdates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListedAttributes() As ListedAttributesDataTable
        Get
            Return Me.tableListedAttributes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListedAttSet() As ListedAttSetDataTable
        Get
            Return Me.tableListedAttSet
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListedItems() As ListedItemsDataTable
        Get
            Return Me.tableListedItems
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListingPictures() As ListingPicturesDataTable
        Get
            Return Me.tableListingPictures
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Listings() As ListingsDataTable
        Get
            Return Me.tableListings
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LostList() As LostListDataTable
        Get
            Return Me.tableLostList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Messages() As MessagesDataTable
        Get
            Return Me.tableMessages
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MyeBay() As MyeBayDataTable
        Get
            Return Me.tableMyeBay
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MyMessages() As MyMessagesDataTable
        Get
            Return Me.tableMyMessages
        End Get
    End Property
    
End Class
