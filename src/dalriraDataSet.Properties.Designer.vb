Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Packaging() As PackagingDataTable
        Get
            Return Me.tablePackaging
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property PaymentInstructions() As PaymentInstructionsDataTable
        Get
            Return Me.tablePaymentInstructions
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Payments() As PaymentsDataTable
        Get
            Return Me.tablePayments
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Paypal() As PaypalDataTable
        Get
            Return Me.tablePaypal
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Pictures() As PicturesDataTable
        Get
            Return Me.tablePictures
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property PopularKeywords() As PopularKeywordsDataTable
        Get
            Return Me.tablePopularKeywords
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property PopularKeywordsResults() As PopularKeywordsResultsDataTable
        Get
            Return Me.tablePopularKeywordsResults
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Postage() As PostageDataTable
        Get
            Return Me.tablePostage
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property PostToLocations() As PostToLocationsDataTable
        Get
            Return Me.tablePostToLocations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Preferences() As PreferencesDataTable
        Get
            Return Me.tablePreferences
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property PreviousCategories() As PreviousCategoriesDataTable
        Get
            Return Me.tablePreviousCategories
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property ReturnsPolicy() As ReturnsPolicyDataTable
        Get
            Return Me.tableReturnsPolicy
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Searches() As SearchesDataTable
        Get
            Return Me.tableSearches
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property SearchResults() As SearchResultsDataTable
        Get
            Return Me.tableSearchResults
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property ShipGroups() As ShipGroupsDataTable
        Get
            Return Me.tableShipGroups
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property ShipLocations() As ShipLocationsDataTable
        Get
            Return Me.tableShipLocations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property SiteInfo() As SiteInfoDataTable
        Get
            Return Me.tableSiteInfo
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property SoldItems() As SoldItemsDataTable
        Get
            Return Me.tableSoldItems
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Splashes() As SplashesDataTable
        Get
            Return Me.tableSplashes
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property SubItems() As SubItemsDataTable
        Get
            Return Me.tableSubItems
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Submissions() As SubmissionsDataTable
        Get
            Return Me.tableSubmissions
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property SubSearches() As SubSearchesDataTable
        Get
            Return Me.tableSubSearches
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property TemplateCategories() As TemplateCategoriesDataTable
        Get
            Return Me.tableTemplateCategories
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property TemplateDownloads() As TemplateDownloadsDataTable
        Get
            Return Me.tableTemplateDownloads
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property TemplateItems() As TemplateItemsDataTable
        Get
            Return Me.tableTemplateItems
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Templates() As TemplatesDataTable
        Get
            Return Me.tableTemplates
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property UnsoldItems() As UnsoldItemsDataTable
        Get
            Return Me.tableUnsoldItems
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property UserPreferences() As UserPreferencesDataTable
        Get
            Return Me.tableUserPreferences
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Users() As UsersDataTable
        Get
            Return Me.tableUsers
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property WatchList() As WatchListDataTable
        Get
            Return Me.tableWatchList
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property Winners() As WinnersDataTable
        Get
            Return Me.tableWinners
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Content), _
     Global.System.ComponentModel.BrowsableAttribute(False)> _
    Public ReadOnly Property WonList() As WonListDataTable
        Get
            Return Me.tableWonList
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible), _
     Global.System.ComponentModel.BrowsableAttribute(True)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dalriraDataSet = CType(MyBase.Clone, dalriraDataSet)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
   Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset()
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.Merge(ds, False, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

End Class
