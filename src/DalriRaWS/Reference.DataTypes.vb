' Declares plain data records that XmlSerializer maps to and from XML elements in one namespace,
' plus completion event arguments that return the typed result of an asynchronous operation. Each
' record pairs private fields with public read/write properties that store and return values
' unchanged, so property names and .NET types alone fix element names and value formats. The
' records share no state and relate only through matching id fields such as SiteId, CatId and
' PackageId, which nothing here keeps consistent. Each event-args class stores an object array and
' exposes element 0 as Result, which first rethrows any recorded error or cancellation.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DalriRaWS
    
    ''' <summary>
    ''' The attributes set how the type travels. Serializable lets runtime formatters copy its
    ''' private fields, so renaming a field changes that stored form. XmlType puts the element in
    ''' the service namespace, so both ends must agree on it. DebuggerStepThrough makes the debugger
    ''' step over these accessors, and DesignerCategory code keeps the designer from opening the
    ''' class. The class has only the implicit public parameterless constructor, which XmlSerializer
    ''' needs to build instances when reading.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class AffiliateRegistrationType
        
        ''' <summary>
        ''' Stays Nothing until set, and XmlSerializer omits a Nothing string when writing. An unset
        ''' user id therefore produces no element at all, while an empty string produces an empty
        ''' one.
        ''' </summary>
        Private eBayUserIdField As String
        
        ''' <summary>
        ''' Boolean is a value type with no companion Specified member, so it defaults to False and
        ''' is always written. On reading, a missing element and an explicit False therefore look
        ''' the same.
        ''' </summary>
        Private tokenRetrievedField As Boolean
        
        Private itemPurchasedField As Boolean
        
        ''' <summary>
        ''' Referrer is kept as free text; nothing here parses it or checks it as a URL.
        ''' </summary>
        Private referrerField As String
        
        ''' <summary>
        ''' SiteId defaults to 0 and, like the Boolean fields, is always written, so 0 cannot be
        ''' told apart from a value that was never set.
        ''' </summary>
        Private siteIdField As Integer
        
        '''<remarks/>
        Public Property eBayUserId() As String
            Get
                ' The getter hands back the stored string reference as is. Neither accessor trims,
                ' validates or copies, so whatever a caller or the deserializer put in comes
                ' straight back out.
                Return Me.eBayUserIdField
            End Get
            Set
                Me.eBayUserIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TokenRetrieved() As Boolean
            Get
                ' Visual Basic names are case-insensitive, so TokenRetrievedField here binds to
                ' the tokenRetrievedField declared above; there is only one backing field despite
                ' the different casing.
                Return Me.TokenRetrievedField
            End Get
            Set
                ' Same case-insensitive binding as the getter. The XML element name comes from the
                ' property name TokenRetrieved, not from how the field is spelled.
                Me.TokenRetrievedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemPurchased() As Boolean
            Get
                ' ItemPurchasedField resolves to itemPurchasedField in the same case-insensitive
                ' way.
                Return Me.ItemPurchasedField
            End Get
            Set
                Me.ItemPurchasedField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Referrer() As String
            Get
                Return Me.referrerField
            End Get
            Set
                Me.referrerField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteId() As Integer
            Get
                Return Me.siteIdField
            End Get
            Set
                Me.siteIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class IPtoCountryType
        
        ''' <summary>
        ''' Both range ends are Double, which holds whole numbers exactly only up to 2^53, that is
        ''' 9,007,199,254,740,992; integers up to that size round-trip without loss.
        ''' </summary>
        Private fromIPField As Double
        
        ''' <summary>
        ''' Nothing in the class checks that ToIP is not below FromIP, so any such ordering has to
        ''' hold in the data that fills the object.
        ''' </summary>
        Private toIPField As Double
        
        Private ccField As String
        
        Private cCCField As String
        
        ''' <summary>
        ''' Country is free text, with no length or format rule in this class.
        ''' </summary>
        Private countryField As String
        
        '''<remarks/>
        Public Property FromIP() As Double
            Get
                Return Me.fromIPField
            End Get
            Set
                ' Stores the Double as given, including negative values or NaN. XmlSerializer
                ' writes NaN and the infinities in XML Schema form (NaN, INF, -INF).
                Me.fromIPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ToIP() As Double
            Get
                Return Me.toIPField
            End Get
            Set
                Me.toIPField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CC() As String
            Get
                Return Me.ccField
            End Get
            Set
                Me.ccField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CCC() As String
            Get
                Return Me.cCCField
            End Get
            Set
                Me.cCCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class SplashTrackerType
        
        ''' <summary>
        ''' Long allows ids past Integer.MaxValue (2,147,483,647). For example, 3,000,000,000 fits
        ''' here but would not fit the Integer SiteId fields in the other records.
        ''' </summary>
        Private idField As Long
        
        ''' <summary>
        ''' The referring URL, target URL and item title are all unvalidated strings; an unset one
        ''' is simply absent from the XML.
        ''' </summary>
        Private referringURLField As String
        
        Private itemTitleField As String
        
        Private uRLField As String
        
        ''' <summary>
        ''' An unset LogTime is Date.MinValue. Because Date is a value type it is still written, so
        ''' readers cannot tell a missing time from that minimum.
        ''' </summary>
        Private logTimeField As Date
        
        ''' <summary>
        ''' The address is text here, while IPtoCountryType holds its range ends as Double. Matching
        ''' a tracker record against a range therefore needs a conversion that this code does not
        ''' perform.
        ''' </summary>
        Private iPAddressField As String
        
        ''' <summary>
        ''' ExitTime is set independently of LogTime. Nothing here requires it to be later, and it
        ''' stays Date.MinValue until assigned.
        ''' </summary>
        Private exitTimeField As Date
        
        '''<remarks/>
        Public Property Id() As Long
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ReferringURL() As String
            Get
                Return Me.referringURLField
            End Get
            Set
                Me.referringURLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemTitle() As String
            Get
                Return Me.itemTitleField
            End Get
            Set
                Me.itemTitleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property URL() As String
            Get
                Return Me.uRLField
            End Get
            Set
                Me.uRLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LogTime() As Date
            Get
                Return Me.logTimeField
            End Get
            Set
                ' The stored Date keeps its Kind (Utc, Local or Unspecified), and XmlSerializer
                ' writes the time-zone part according to that Kind. The same clock time can
                ' therefore appear with Z, with an offset, or with neither.
                Me.logTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IPAddress() As String
            Get
                Return Me.iPAddressField
            End Get
            Set
                Me.iPAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ExitTime() As Date
            Get
                Return Me.exitTimeField
            End Get
            Set
                Me.exitTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CategoryType
        
        ''' <summary>
        ''' CatId is Long. TemplateType carries both CatId and CategoryId of the same type, and this
        ''' code never ties any of them together.
        ''' </summary>
        Private catIdField As Long
        
        Private categoryNameField As String
        
        '''<remarks/>
        Public Property CatId() As Long
            Get
                Return Me.catIdField
            End Get
            Set
                Me.catIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CategoryName() As String
            Get
                Return Me.categoryNameField
            End Get
            Set
                Me.categoryNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class TotalsType
        
        ''' <summary>
        ''' NumDownloads is Long while TemplateType.Downloads is Integer. A total of 3,000,000,000
        ''' fits here, but no single template's Downloads could hold it.
        ''' </summary>
        Private numDownloadsField As Long
        
        ''' <summary>
        ''' Neither total is derived from the other or from any list of TemplateType records; both
        ''' are just the values received or assigned.
        ''' </summary>
        Private totalNumTemplatesField As Long
        
        '''<remarks/>
        Public Property NumDownloads() As Long
            Get
                Return Me.numDownloadsField
            End Get
            Set
                Me.numDownloadsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalNumTemplates() As Long
            Get
                Return Me.totalNumTemplatesField
            End Get
            Set
                Me.totalNumTemplatesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class TemplateType
        
        ''' <summary>
        ''' TemplateFilename and PicFilename are bare strings with no path or extension checks.
        ''' </summary>
        Private templateFilenameField As String
        
        Private picFilenameField As String
        
        ''' <summary>
        ''' Downloads is Integer and tops out at 2,147,483,647, unlike the Long total in TotalsType.
        ''' </summary>
        Private downloadsField As Integer
        
        ''' <summary>
        ''' Version is a plain Integer with no ordering rule here; any comparison of versions is
        ''' left to callers.
        ''' </summary>
        Private versionField As Integer
        
        Private authorField As String
        
        ''' <summary>
        ''' CreationDate defaults to Date.MinValue when never set and is always written, like every
        ''' Date field in these records.
        ''' </summary>
        Private creationDateField As Date
        
        ''' <summary>
        ''' Rating accepts any Integer, negatives included; no range is enforced.
        ''' </summary>
        Private ratingField As Integer
        
        ''' <summary>
        ''' TemplateId, CatId and CategoryId are all Long and independent fields. Setting one never
        ''' changes another, so they can disagree.
        ''' </summary>
        Private templateIdField As Long
        
        Private catIdField As Long
        
        ''' <summary>
        ''' TemplateString can be arbitrarily long text. XmlSerializer escapes characters such as
        ''' &lt; and &amp; when writing, so any markup inside it survives as text rather than
        ''' becoming XML structure.
        ''' </summary>
        Private templateStringField As String
        
        ''' <summary>
        ''' Keywords is one string; any separator convention between keywords lies outside this
        ''' class.
        ''' </summary>
        Private keywordsField As String
        
        Private categoryIdField As Long
        
        ''' <summary>
        ''' SiteId is Integer in every record that has one, unlike the Long template and category
        ''' ids above.
        ''' </summary>
        Private siteIdField As Integer
        
        '''<remarks/>
        Public Property TemplateFilename() As String
            Get
                Return Me.templateFilenameField
            End Get
            Set
                Me.templateFilenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PicFilename() As String
            Get
                Return Me.picFilenameField
            End Get
            Set
                Me.picFilenameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Downloads() As Integer
            Get
                Return Me.downloadsField
            End Get
            Set
                Me.downloadsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Author() As String
            Get
                Return Me.authorField
            End Get
            Set
                Me.authorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CreationDate() As Date
            Get
                Return Me.creationDateField
            End Get
            Set
                Me.creationDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Rating() As Integer
            Get
                Return Me.ratingField
            End Get
            Set
                Me.ratingField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TemplateId() As Long
            Get
                Return Me.templateIdField
            End Get
            Set
                Me.templateIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CatId() As Long
            Get
                Return Me.catIdField
            End Get
            Set
                Me.catIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TemplateString() As String
            Get
                Return Me.templateStringField
            End Get
            Set
                Me.templateStringField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Keywords() As String
            Get
                Return Me.keywordsField
            End Get
            Set
                Me.keywordsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CategoryId() As Long
            Get
                Return Me.categoryIdField
            End Get
            Set
                Me.categoryIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteId() As Integer
            Get
                Return Me.siteIdField
            End Get
            Set
                Me.siteIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ShipToLocationsType
        
        ''' <summary>
        ''' Each ShipToLocationsType row carries its own SiteId and GroupId. Rows are grouped only
        ''' by sharing equal values, not through any collection in this class.
        ''' </summary>
        Private siteIdField As Integer
        
        ''' <summary>
        ''' ShipToLocationId is Integer, while package ids in ShipPackagesType are Long.
        ''' </summary>
        Private shipToLocationIdField As Integer
        
        ''' <summary>
        ''' ShipToLocationText and ShipToLocationName are separate strings; neither is derived from
        ''' the other.
        ''' </summary>
        Private shipToLocationTextField As String
        
        Private shipToLocationNameField As String
        
        Private groupIdField As Integer
        
        ''' <summary>
        ''' MainGroup, ShipMain, LocalPickupOnly, Worldwide and ShipTo are five independent
        ''' Booleans. Nothing stops LocalPickupOnly and Worldwide from both being True, so any rule
        ''' about combining them belongs to the code that reads them.
        ''' </summary>
        Private mainGroupField As Boolean
        
        Private shipMainField As Boolean
        
        Private localPickupOnlyField As Boolean
        
        Private worldwideField As Boolean
        
        Private shipToField As Boolean
        
        '''<remarks/>
        Public Property SiteId() As Integer
            Get
                Return Me.siteIdField
            End Get
            Set
                Me.siteIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipToLocationId() As Integer
            Get
                Return Me.shipToLocationIdField
            End Get
            Set
                Me.shipToLocationIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipToLocationText() As String
            Get
                Return Me.shipToLocationTextField
            End Get
            Set
                Me.shipToLocationTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipToLocationName() As String
            Get
                Return Me.shipToLocationNameField
            End Get
            Set
                Me.shipToLocationNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property GroupId() As Integer
            Get
                Return Me.groupIdField
            End Get
            Set
                Me.groupIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MainGroup() As Boolean
            Get
                Return Me.mainGroupField
            End Get
            Set
                Me.mainGroupField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipMain() As Boolean
            Get
                Return Me.shipMainField
            End Get
            Set
                Me.shipMainField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LocalPickupOnly() As Boolean
            Get
                Return Me.localPickupOnlyField
            End Get
            Set
                Me.localPickupOnlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Worldwide() As Boolean
            Get
                Return Me.worldwideField
            End Get
            Set
                Me.worldwideField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipTo() As Boolean
            Get
                Return Me.shipToField
            End Get
            Set
                Me.shipToField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ShipPackagesType
        
        ''' <summary>
        ''' PackageId is Long. ShipPackageServiceMappingType holds a PackageId of the same type, and
        ''' any join on it happens outside these classes.
        ''' </summary>
        Private packageIdField As Long
        
        Private packageNameField As String
        
        Private packageCodeField As String
        
        ''' <summary>
        ''' Each of the six min/max dimensions is a Double with a matching Text string further down.
        ''' The number and its text are set separately and never derived from each other, so
        ''' changing PackageMinLength leaves PackageMinLengthText as it was.
        ''' </summary>
        Private packageMinLengthField As Double
        
        Private packageMinHeightField As Double
        
        Private packageMinThicknessField As Double
        
        ''' <summary>
        ''' No rule keeps a Min value at or below its Max. For example, PackageMinLength 30 with
        ''' PackageMaxLength 20 is stored without complaint.
        ''' </summary>
        Private packageMaxLengthField As Double
        
        Private packageMaxHeightField As Double
        
        Private packageMaxThicknessField As Double
        
        ''' <summary>
        ''' A Text field may be Nothing even when the matching Double is set. In that case no
        ''' element is written for the text, while the Double, which defaults to 0, always is.
        ''' </summary>
        Private packageMinLengthTextField As String
        
        Private packageMinHeightTextField As String
        
        Private packageMinThicknessTextField As String
        
        Private packageMaxLengthTextField As String
        
        Private packageMaxHeightTextField As String
        
        Private packageMaxThicknessTextField As String
        
        ''' <summary>
        ''' Girth has min and max length-girth pairs plus a lone PackageMaxGirth with no Text
        ''' partner, so code that loops over number/text pairs must treat that one separately.
        ''' </summary>
        Private packageMinLengthGirthField As Double
        
        Private packageMinLengthGirthTextField As String
        
        Private packageMaxLengthGirthField As Double
        
        Private packageMaxLengthGirthTextField As String
        
        Private packageMaxGirthField As Double
        
        Private packageDescriptionField As String
        
        ''' <summary>
        ''' DimensionsRequired is only a flag; the class does not check that any dimension is
        ''' non-zero when it is True.
        ''' </summary>
        Private dimensionsRequiredField As Boolean
        
        ''' <summary>
        ''' Units is free text. The Double dimensions hold bare numbers with no unit attached, and
        ''' nothing here converts between units.
        ''' </summary>
        Private unitsField As String
        
        ''' <summary>
        ''' FlatRate is an independent Boolean; setting it neither clears nor changes the dimension
        ''' values.
        ''' </summary>
        Private flatRateField As Boolean
        
        '''<remarks/>
        Public Property PackageId() As Long
            Get
                Return Me.packageIdField
            End Get
            Set
                Me.packageIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageName() As String
            Get
                Return Me.packageNameField
            End Get
            Set
                Me.packageNameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageCode() As String
            Get
                Return Me.packageCodeField
            End Get
            Set
                Me.packageCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinLength() As Double
            Get
                Return Me.packageMinLengthField
            End Get
            Set
                ' Stores the number as given. Because 0 is both the default and a legal value, a
                ' zero dimension cannot be told apart from an unset one.
                Me.packageMinLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinHeight() As Double
            Get
                Return Me.packageMinHeightField
            End Get
            Set
                Me.packageMinHeightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinThickness() As Double
            Get
                Return Me.packageMinThicknessField
            End Get
            Set
                Me.packageMinThicknessField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxLength() As Double
            Get
                Return Me.packageMaxLengthField
            End Get
            Set
                Me.packageMaxLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxHeight() As Double
            Get
                Return Me.packageMaxHeightField
            End Get
            Set
                Me.packageMaxHeightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxThickness() As Double
            Get
                Return Me.packageMaxThicknessField
            End Get
            Set
                Me.packageMaxThicknessField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinLengthText() As String
            Get
                Return Me.packageMinLengthTextField
            End Get
            Set
                Me.packageMinLengthTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinHeightText() As String
            Get
                Return Me.packageMinHeightTextField
            End Get
            Set
                Me.packageMinHeightTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinThicknessText() As String
            Get
                Return Me.packageMinThicknessTextField
            End Get
            Set
                Me.packageMinThicknessTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxLengthText() As String
            Get
                Return Me.packageMaxLengthTextField
            End Get
            Set
                Me.packageMaxLengthTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxHeightText() As String
            Get
                Return Me.packageMaxHeightTextField
            End Get
            Set
                Me.packageMaxHeightTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxThicknessText() As String
            Get
                Return Me.packageMaxThicknessTextField
            End Get
            Set
                Me.packageMaxThicknessTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinLengthGirth() As Double
            Get
                Return Me.packageMinLengthGirthField
            End Get
            Set
                Me.packageMinLengthGirthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMinLengthGirthText() As String
            Get
                Return Me.packageMinLengthGirthTextField
            End Get
            Set
                Me.packageMinLengthGirthTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxLengthGirth() As Double
            Get
                Return Me.packageMaxLengthGirthField
            End Get
            Set
                Me.packageMaxLengthGirthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxLengthGirthText() As String
            Get
                Return Me.packageMaxLengthGirthTextField
            End Get
            Set
                Me.packageMaxLengthGirthTextField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageMaxGirth() As Double
            Get
                Return Me.packageMaxGirthField
            End Get
            Set
                Me.packageMaxGirthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageDescription() As String
            Get
                Return Me.packageDescriptionField
            End Get
            Set
                Me.packageDescriptionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DimensionsRequired() As Boolean
            Get
                Return Me.dimensionsRequiredField
            End Get
            Set
                Me.dimensionsRequiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Units() As String
            Get
                Return Me.unitsField
            End Get
            Set
                Me.unitsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FlatRate() As Boolean
            Get
                Return Me.flatRateField
            End Get
            Set
                Me.flatRateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class ShipPackageServiceMappingType
        
        ''' <summary>
        ''' One instance links one shipping-service string to one package id. A service with several
        ''' packages, or a package with several services, needs several instances.
        ''' </summary>
        Private shippingServiceField As String
        
        ''' <summary>
        ''' Long, matching ShipPackagesType.PackageId, so ids copy across without narrowing.
        ''' </summary>
        Private packageIdField As Long
        
        '''<remarks/>
        Public Property ShippingService() As String
            Get
                Return Me.shippingServiceField
            End Get
            Set
                Me.shippingServiceField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PackageId() As Long
            Get
                Return Me.packageIdField
            End Get
            Set
                Me.packageIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class eMailTemplateType
        
        ''' <summary>
        ''' LanguageId and eMailTemplateId are Integers, with no check that the pair is unique
        ''' across instances.
        ''' </summary>
        Private languageIdField As Integer
        
        Private eMailTemplateIdField As Integer
        
        ''' <summary>
        ''' This TemplateType is an Integer property that shares its name with the TemplateType
        ''' class. Inside this class the name binds to the property, so code here that needs the
        ''' class must qualify it with the namespace.
        ''' </summary>
        Private templateTypeField As Integer
        
        Private subjectField As String
        
        ''' <summary>
        ''' Subject and Message are stored as given. XmlSerializer escapes markup characters when
        ''' writing and restores them when reading.
        ''' </summary>
        Private messageField As String
        
        ''' <summary>
        ''' DefaultDelay is an Integer with no unit stated in this code; 0 is both its default and a
        ''' valid value.
        ''' </summary>
        Private defaultDelayField As Integer
        
        '''<remarks/>
        Public Property LanguageId() As Integer
            Get
                Return Me.languageIdField
            End Get
            Set
                Me.languageIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eMailTemplateId() As Integer
            Get
                Return Me.eMailTemplateIdField
            End Get
            Set
                Me.eMailTemplateIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TemplateType() As Integer
            Get
                Return Me.templateTypeField
            End Get
            Set
                Me.templateTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Subject() As String
            Get
                Return Me.subjectField
            End Get
            Set
                Me.subjectField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DefaultDelay() As Integer
            Get
                Return Me.defaultDelayField
            End Get
            Set
                Me.defaultDelayField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class UpdateType
        
        ''' <summary>
        ''' The six Version fields are independent Integers that default to 0; no code here compares
        ''' them with anything.
        ''' </summary>
        Private categoriesVersionField As Integer
        
        Private templatesVersionField As Integer
        
        Private itemSpecificsVersionField As Integer
        
        Private shippingServicesVersionField As Integer
        
        Private calculatedShippingVersionField As Integer
        
        Private shipToLocationVersionField As Integer
        
        ''' <summary>
        ''' RegClass is a bare Integer code; no enumeration restricts its values.
        ''' </summary>
        Private regClassField As Integer
        
        ''' <summary>
        ''' RegExpiration defaults to Date.MinValue and, like the other Date fields, is written
        ''' according to its Kind.
        ''' </summary>
        Private regExpirationField As Date
        
        ''' <summary>
        ''' Expired is stored, not computed from RegExpiration, so the two can disagree. For
        ''' example, Expired False with RegExpiration at Date.MinValue is accepted.
        ''' </summary>
        Private expiredField As Boolean
        
        ''' <summary>
        ''' Banned is independent of Expired and RegExpiration, so each flag must be read on its
        ''' own.
        ''' </summary>
        Private bannedField As Boolean
        
        '''<remarks/>
        Public Property CategoriesVersion() As Integer
            Get
                Return Me.categoriesVersionField
            End Get
            Set
                Me.categoriesVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TemplatesVersion() As Integer
            Get
                Return Me.templatesVersionField
            End Get
            Set
                Me.templatesVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ItemSpecificsVersion() As Integer
            Get
                Return Me.itemSpecificsVersionField
            End Get
            Set
                Me.itemSpecificsVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShippingServicesVersion() As Integer
            Get
                Return Me.shippingServicesVersionField
            End Get
            Set
                Me.shippingServicesVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CalculatedShippingVersion() As Integer
            Get
                Return Me.calculatedShippingVersionField
            End Get
            Set
                Me.calculatedShippingVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ShipToLocationVersion() As Integer
            Get
                Return Me.shipToLocationVersionField
            End Get
            Set
                Me.shipToLocationVersionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegClass() As Integer
            Get
                Return Me.regClassField
            End Get
            Set
                Me.regClassField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RegExpiration() As Date
            Get
                Return Me.regExpirationField
            End Get
            Set
                Me.regExpirationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Expired() As Boolean
            Get
                Return Me.expiredField
            End Get
            Set
                Me.expiredField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Banned() As Boolean
            Get
                Return Me.bannedField
            End Get
            Set
                Me.bannedField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CharityRegionType
        
        ''' <summary>
        ''' RegionId is an Integer with no uniqueness check, and several regions can share one
        ''' SiteId.
        ''' </summary>
        Private regionIdField As Integer
        
        ''' <summary>
        ''' Abbreviation and Region are separate strings; neither is derived from the other.
        ''' </summary>
        Private abbreviationField As String
        
        Private regionField As String
        
        Private siteIdField As Integer
        
        '''<remarks/>
        Public Property RegionId() As Integer
            Get
                Return Me.regionIdField
            End Get
            Set
                Me.regionIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Abbreviation() As String
            Get
                Return Me.abbreviationField
            End Get
            Set
                Me.abbreviationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Region() As String
            Get
                Return Me.regionField
            End Get
            Set
                Me.regionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SiteId() As Integer
            Get
                Return Me.siteIdField
            End Get
            Set
                Me.siteIdField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class CharityDomainType
        
        ''' <summary>
        ''' CharityDomainType pairs a SiteId with a DomainId and a name. It shares only the Integer
        ''' SiteId type with CharityRegionType; no field here refers to a region.
        ''' </summary>
        Private siteIdField As Integer
        
        Private domainIdField As Integer
        
        Private domainNameField As String
        
        '''<remarks/>
        Public Property SiteId() As Integer
            Get
                Return Me.siteIdField
            End Get
            Set
                Me.siteIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DomainId() As Integer
            Get
                Return Me.domainIdField
            End Get
            Set
                Me.domainIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DomainName() As String
            Get
                Return Me.domainNameField
            End Get
            Set
                Me.domainNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class AdvertType
        
        ''' <summary>
        ''' CampaignId groups adverts only by equal values; each AdvertType row stands alone.
        ''' </summary>
        Private campaignIdField As Integer
        
        Private advertIdField As Integer
        
        ''' <summary>
        ''' AdvertHTML is raw markup held as a string. XmlSerializer escapes it on write and
        ''' unescapes it on read, so the HTML arrives unchanged rather than parsed into elements.
        ''' </summary>
        Private advertHTMLField As String
        
        ''' <summary>
        ''' Width and height are Integers with no range check, and both are 0 when unset.
        ''' </summary>
        Private advertWidthField As Integer
        
        Private advertHeightField As Integer
        
        ''' <summary>
        ''' TimeToDisplay has no unit stated in this code.
        ''' </summary>
        Private timeToDisplayField As Integer
        
        ''' <summary>
        ''' MaxImpressions is a stored value only. AdvertLogDataType counts impressions separately,
        ''' and nothing here compares the two.
        ''' </summary>
        Private maxImpressionsField As Integer
        
        ''' <summary>
        ''' StartAdvert is a plain flag that defaults to False.
        ''' </summary>
        Private startAdvertField As Boolean
        
        '''<remarks/>
        Public Property CampaignId() As Integer
            Get
                Return Me.campaignIdField
            End Get
            Set
                Me.campaignIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdvertId() As Integer
            Get
                Return Me.advertIdField
            End Get
            Set
                Me.advertIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdvertHTML() As String
            Get
                Return Me.advertHTMLField
            End Get
            Set
                Me.advertHTMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdvertWidth() As Integer
            Get
                Return Me.advertWidthField
            End Get
            Set
                Me.advertWidthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AdvertHeight() As Integer
            Get
                Return Me.advertHeightField
            End Get
            Set
                Me.advertHeightField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TimeToDisplay() As Integer
            Get
                Return Me.timeToDisplayField
            End Get
            Set
                Me.timeToDisplayField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MaxImpressions() As Integer
            Get
                Return Me.maxImpressionsField
            End Get
            Set
                Me.maxImpressionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property StartAdvert() As Boolean
            Get
                Return Me.startAdvertField
            End Get
            Set
                Me.startAdvertField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class AdvertLogDataType
        
        ''' <summary>
        ''' AdvertId is Integer, the same type as AdvertType.AdvertId, so log entries and adverts
        ''' can be matched by equal ids.
        ''' </summary>
        Private advertIdField As Integer
        
        Private numImpressionsField As Integer
        
        ''' <summary>
        ''' No rule ties NumClicks to NumImpressions, and counts above 2,147,483,647 fit in neither
        ''' Integer.
        ''' </summary>
        Private numClicksField As Integer
        
        '''<remarks/>
        Public Property AdvertId() As Integer
            Get
                Return Me.advertIdField
            End Get
            Set
                Me.advertIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumImpressions() As Integer
            Get
                Return Me.numImpressionsField
            End Get
            Set
                Me.numImpressionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumClicks() As Integer
            Get
                Return Me.numClicksField
            End Get
            Set
                Me.numClicksField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class AffiliateType
        
        ''' <summary>
        ''' SiteCode is an Integer, while the other records use SiteId for an Integer of their own;
        ''' this code never relates the two names.
        ''' </summary>
        Private siteCodeField As Integer
        
        ''' <summary>
        ''' Both links are plain strings; nothing here builds, checks or encodes them.
        ''' </summary>
        Private affiliateSignupLinkField As String
        
        Private affiliateLinkItemField As String
        
        '''<remarks/>
        Public Property SiteCode() As Integer
            Get
                Return Me.siteCodeField
            End Get
            Set
                Me.siteCodeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AffiliateSignupLink() As String
            Get
                Return Me.affiliateSignupLinkField
            End Get
            Set
                Me.affiliateSignupLinkField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property AffiliateLinkItem() As String
            Get
                Return Me.affiliateLinkItemField
            End Get
            Set
                Me.affiliateLinkItemField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AffiliateRegistrationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array passed to the constructor by reference. Result reads only element 0, so
        ''' an empty array makes Result throw IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates the object. The exception, cancelled and
        ''' userState arguments go to AsyncCompletedEventArgs, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' The array is not copied, so later changes to it by its creator show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws a TargetInvocationException wrapping Error when the operation failed,
                ' otherwise an InvalidOperationException when it was cancelled. Result therefore
                ' never returns a value from a failed or cancelled call.
                Me.RaiseExceptionIfNecessary
                ' CType converts the boxed element by Visual Basic rules, so a Nothing element
                ' yields False instead of throwing and a missing result reads as a plain False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAffiliateLinksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same array-holding pattern as the affiliate registration args; here element 0 is
        ''' expected to be an AffiliateType array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AffiliateType()
            Get
                Me.RaiseExceptionIfNecessary
                ' Casting to an array type does not convert elements. A Nothing element returns
                ' Nothing and an element of any other type throws InvalidCastException, so callers
                ' should test for Nothing before iterating.
                Return CType(Me.results(0),AffiliateType())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogImpressionsAndClicksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw results array, of which only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converts to Boolean as in AffiliateRegistrationCompletedEventArgs, so a Nothing
                ' element becomes False.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LogPicturesForListingCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' A failed or cancelled call throws on the line above, so any value returned here
                ' comes from a call that finished without error or cancellation.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetAdvertCampaignCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As AdvertType()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned array is the same instance held in results, so changing its
                ' elements affects every later read of Result.
                Return CType(Me.results(0),AdvertType())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCharityDomainsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CharityDomainType()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing and an empty array both pass through unchanged, and only Nothing fails
                ' in a For Each.
                Return CType(Me.results(0),CharityDomainType())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetCharityRegionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CharityRegionType()
            Get
                Me.RaiseExceptionIfNecessary
                ' Each read of Result repeats the exception check, so after a failure it throws on
                ' every read, not only the first.
                Return CType(Me.results(0),CharityRegionType())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetVideoFilenameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to String keeps Nothing as Nothing, so an absent value differs from an
                ' empty string here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class testcreatedirCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Result has no setter, so every handler reading these args sees the same string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetImageFilenameCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A non-string element is converted by Visual Basic rules rather than rejected
                ' outright; for example, a boxed Integer 5 comes back as "5".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadVideoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Like the other String results, the value is returned as received, with no
                ' trimming and no check that it is non-empty.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadImageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Unlike the Boolean results, an absent String result stays Nothing rather than
                ' becoming a default value, so test for Nothing before using it.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
