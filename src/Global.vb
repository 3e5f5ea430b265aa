' Holds the program-wide state and helper routines that forms and classes share: API credentials
' and endpoints, folder paths, picture and template buffers, alert and timer settings, and WinInet
' error and flag constants. Every field is Public module state, so any code reads and writes it
' directly, with no locking between threads. Picture work runs from PicArray, which caches
' processed images in Newpicarray and ProcessImage's files, to SendImageToHost, which rotates a
' file when needed and then uploads it through UploadImage. The database helpers all go through
' the shared ADODB connection cnn, which nothing here opens, and they record or read per-user call
' times in the LastUpdates table. CreateAllDirectories prepares the working folders and repoints
' DatabaseDir at the working copy of the database.
Imports System.IO
Imports System.Threading
Imports eBay.Service.Core.Soap

Module [Global]

    'Update this with the DEVID credential
    Public EnableAPILogging As Boolean = True
    Public DEVID As String = "YOUR_DEV_ID"

    'Update this with the APPID credential
    Public APPID As String = "YOUR_APP_ID"

    'Update this with the CERTID credential
    Public CERTID As String = "YOUR_CERT_ID"

    'Update this with the Web service server URL
    Public APISERVERURL As String = "https://api.ebay.com/wsapi"

    'Update this with the eBay user sign-in page URL
    Public SIGNINURL As String = "https://signin.ebay.com/ws/eBayISAPI.dll?SignIn"

    'Update this with the EPS server URL
    Public EPSServerURL As String = "https://api.ebay.com/ws/api.dll"

    'Update this with the authentication token that was generated for your DEV environment
    Public TOKEN As String = ""
    Public usingGallery24 As Boolean = True
    Public numPicsInListing As Integer = 24
    Public updateShipToLocations As Boolean = False
    Public upgradeListings As Boolean = False

    Public attributeSetArray As AttributeSetTypeCollection

    Public g_StorePresent As Boolean = False
    'what size are the images that we send into ebay
    Public ResizeSizeX As Integer = 800
    Public ResizeSizeY As Integer = 600

    'what scaling are we using on the pictures
    Public g_ImageScaling As ImageScalingType = ImageScalingType.Stretch

    'what the selected printer label is from the printer options page
    Public g_Selected_Label As String = ""

    ''' <summary>
    ''' Created by CreateAllDirectories if it is missing.
    ''' </summary>
    Public LabelsInvoicesDir As String = "c:\DalriRa\LabelsInvoices"

    Public g_ProVersion As Boolean = False

    Public g_UploadItemsPresent As Boolean = True
    Public g_UploadInProgress As Boolean = False

    ''' <summary>
    ''' A Microsoft.VisualBasic.Collection indexes from 1, unlike the arrays declared in this
    ''' module, which start at 0.
    ''' </summary>
    Public ClosingSoonCol As New Microsoft.VisualBasic.Collection

#Region "********** Enums etc. *****************"
    ''' <summary>
    ''' ProcessImage also compares LastOrientation against the value 9, which has no name in this
    ''' enum, and handles it as a separate case.
    ''' </summary>
    Enum OrientationType
        Landscape = 0
        Portrait = 1
    End Enum
    ''' <summary>
    ''' Members start at 1, so a variable of this type that was never assigned holds 0, which
    ''' matches no member; g_ImageScaling is given Stretch for that reason.
    ''' </summary>
    Enum ImageScalingType
        Stretch = 1
        Constrain = 2
        WhiteBars = 3
        Crop = 4
    End Enum
    Enum ImageTransformType
        Crop = 0
        WhiteLineCrop = 1
        FixedDimensions = 2
        ConstrainProportions = 3
    End Enum

#End Region


#Region "********** Structures ******************"

    ''' <summary>
    ''' Returned by GetSiteSearchString and GetSiteShopString, which fill only SiteAddress.
    ''' </summary>
    Structure SearchInfoType
        Public SiteAddress As String
    End Structure


    Structure ScheduleType
        Public ListNow As Boolean
        Public ListHold As Boolean
        Public ScheduleListing As Boolean
        Public ScheduleListingTime As Date
    End Structure

    ''' <summary>
    ''' Element type of FileArray. PicArray treats a Filename of Nothing as the end of the used
    ''' entries when it closes a gap, and moves only Filename when it shifts entries down.
    ''' </summary>
    Structure OriginalType
        Public Filename As String
        Public RotateFactor As Short
    End Structure


    ''' <summary>
    ''' Two copies are held below, CurrentVersions and NewVersions, with one integer per kind of
    ''' reference data.
    ''' </summary>
    Structure VersionsType
        Dim CategoriesVersion As Integer
        Dim TemplatesVersion As Integer
        Dim ItemSpecificsVersion As Integer
        Dim ShippingServicesVersion As Integer
        Dim CalculatedShippingVersion As Integer
        Dim ShipToLocationVersion As Integer
    End Structure


    Structure PaypalInfoType
        Dim Paypalemail As String
        Dim UserName As String
        Dim Password As String
    End Structure

    Structure ClosingSoonType
        Public ItemId As String
        Public Displayed As Boolean
        Public EndTime As Date
    End Structure

    Structure SpecificsType
        Public SpecificsName As String
        Public SpecificsId As Integer
        Public SpecificsValue As String
        Public AttributeId As Integer
    End Structure

    ''' <summary>
    ''' One category's item specifics; ItemSpecifics(1) below declares two of these, at indexes 0
    ''' and 1.
    ''' </summary>
    Structure ItemSpecificsType
        Public CategoryID As Long
        Public ItemSpecifics() As SpecificsType
    End Structure

    ''' <summary>
    ''' LastTemplate holds one of these.
    ''' </summary>
    Structure TemplateType
        Public TemplateId As Long
        Public TemplateString As String
        Public TemplateCategoryId As Long
    End Structure

#End Region

    Public UseThemes As Boolean = My.Settings.UseThemes
    Public MyIPAddress As String = ""

    Public CurrentVersions As VersionsType
    Public NewVersions As VersionsType

    Public LowResolution As Boolean = False
    Public LabelPrinterName As String = ""

#Region "****** Other Variables used in the Application **********"


    Public PreviousPreferenceId As Integer = -1
    Public WebWindowRefreshTime As Long = 60000
    Public UseWatermark As Boolean = False
    Public UseBrightWatermark As Boolean = False

#Region "****** Video variables *****"
    Public OriginatingPostcode As String
    Public SkinImage As String
    Public SelectedPicture As String

    Public SingleImage As System.Drawing.Image
    Public GalleryImage As System.Drawing.Image
    Public GalleryImageRotated As Boolean
    Public GalleryPic As Boolean

    '****** Selecting pictures *************
    Public SelectedPic() As String

    Public LocalFilename As String = ""


    Public TemplateItem As cTemplates.TemplateListingType
    Public TemplatesDir As String = "c:\DalriRa\Templates"

    '****** Video *********
    Public FFmpegPath As String = "c:\dalrira\ffmpeg"
    Public VideoWidth As Integer = 320
    Public VideoHeight As Integer = 240
    Public VideoFilename As String = ""
    Public FLVFilename As String = ""
    Public VideoHTML As String = ""
    Public UploadedVideoFilename As String = ""

#End Region

#Region "********** Array for the multi pics"
    Public SelectedPics() As cAddItem.MultiPicsType
#End Region

    Public MainTemplateId As Long
    Public LastTemplate As TemplateType
    ''' <summary>
    ''' In VB the number in the declaration is the upper bound, so this array has two slots, 0 and
    ''' 1.
    ''' </summary>
    Public ItemSpecifics(1) As ItemSpecificsType

    Public PrimarySecondary As Integer = 0
    ''' <summary>
    ''' DescItems is passed into GetCheckedGalleryItem, SendImageToHost and SendAllImagesToHost;
    ''' DescItemCount is kept beside it.
    ''' </summary>
    Public DescItems() As cTemplates.DescItemsType
    Public DescItemCount As Integer

    'RuName is received from eBay when we register on the site
    Public runame As String = "YOUR_RUNAME"
    Public AcceptURL As String = "https://arribada.ebay.com/aw-secure/auth_auth_thanks.html"
    Public RejectURL As String = "https://arribada.ebay.com/aw-secure/auth_auth_cancel.html"

    ''' <summary>
    ''' Holds the list-now, hold or scheduled choice together with its time.
    ''' </summary>
    Public ScheduledListing As ScheduleType

    Public AlertIDList As New StringCollection
    Public MessageIDList As New StringCollection

    Public SoundsDir As String = "c:\DalriRa\Sounds"
    Public UploadDir As String = "c:\DalriRa\Uploads"
    Public VideoDir As String = "c:\DalriRa\Video"

#End Region
    'Details of the specific event we have clicked on
    Public Structure BidDetailType
        Dim AlertTime As Integer
        Dim AlertSound As String
        Dim DisplayAlertTime As Integer
        Dim RepeatSound As Boolean
        Dim SoundPlayed As Boolean
    End Structure
#Region "**************** Alerts **************"
    Enum AlertPriority As Integer
        High = 1
        Medium = 2
        Low = 3
    End Enum

    'Track if the alerts have been fired once - are we sounding the event
    Public WatchAlertSounded(3) As Boolean

    ''' <summary>
    ''' A bound of 3 gives four flags, indexes 0 through 3.
    ''' </summary>
    Public BiddingAlertSounded(3) As Boolean
    Public OutbidAlertSounded As Boolean = False

    'The current state of the alerts
    Public AllAlertsCollection As New Microsoft.VisualBasic.Collection

    'Details of the specific watch event we have clicked on
    Public Enum BuyingAlertsEnum As Integer
        OutBid = 0
        Buying = 1
        Watch = 2
    End Enum

    ''' <summary>
    ''' Item id, alert kind and end time for one buying-side alert.
    ''' </summary>
    Structure BuyingAlertType

        Public ItemId As String
        Public AlertType As BuyingAlertsEnum
        Public EventNo As Integer
        Public Triggered As Boolean
        Public Cancelled As Boolean
        Public EndTime As Date
    End Structure

    ''' <summary>
    ''' Each array has six slots, 0 to 5, that start as Nothing; every Collection must be created
    ''' with New before items are added to it.
    ''' </summary>
    Public WatchCollection(5) As Microsoft.VisualBasic.Collection
    Public BuyingCollection(5) As Microsoft.VisualBasic.Collection
    'Details of the specific outbid event we have clicked on
    Public OutbidCollection As Microsoft.VisualBasic.Collection

    ''' <summary>
    ''' These are structures, so all six entries exist at once, with zeroed fields and Nothing
    ''' strings.
    ''' </summary>
    Public BuyingAlerts(5) As BidDetailType
    Public WatchingAlerts(5) As BidDetailType
    Public OutBidAlerts As BidDetailType

    ''' <summary>
    ''' One flag for each of the three buying-side alert kinds.
    ''' </summary>
    Public GetBuyingFired As Boolean = False
    Public GetWatchingFired As Boolean = False
    Public GetOutbidFired As Boolean = False

    Public MaxAlertOpacity As Single = 1.0
#End Region

#Region "*********** Timers  ***************"

    Public EventsBidding As Boolean
    Public EventsSelling As Boolean
    Public EventsWatching As Boolean
    Public EventsSold As Boolean
    Public EventsSearching As Boolean


    ''' <summary>
    ''' Three sets of per-category intervals: the plain set and the Is set start with the same
    ''' values, and the No set starts larger.
    ''' </summary>
    Public TimerBidding As Integer = 300
    Public TimerSelling As Integer = 300
    Public TimerWatching As Integer = 60
    Public TimerSold As Integer = 300
    Public TimerSearching As Integer = 300
    Public TimerSellerList As Integer = 300

    Public TimerIsBidding As Integer = 300
    Public TimerIsSelling As Integer = 300
    Public TimerIsWatching As Integer = 60
    Public TimerIsSold As Integer = 300
    Public TimerIsSearching As Integer = 300

    Public TimerNoBidding As Integer = 3600
    Public TimerNoSelling As Integer = 3600
    Public TimerNoWatching As Integer = 3600
    Public TimerNoSold As Integer = 3600
    Public TimerNoSearching As Integer = 3600

    Public TimerCheckScheduledMins As Long = 5
    Public TimerCheckDurationMilliSeconds As Long = 30000

#End Region

#Region " P R I C E   Q U E U E S "

    Public HighQ As New Microsoft.VisualBasic.Collection
    Public MediumQ As New Microsoft.VisualBasic.Collection
    Public LowQ As New Microsoft.VisualBasic.Collection
#End Region

    ''' <summary>
    ''' The module's fields are initialised the first time any member of this module is touched.
    ''' That first access also constructs frmAlert, cAlerts, cBuyingAlerts and two cProThreads
    ''' on whichever thread made it, and reads My.Settings.UseThemes.
    ''' </summary>
    Public frm_Alert As New frmAlert
    Public WithEvents Al As New cAlerts
    Public WithEvents Bal As New cBuyingAlerts

#Region "******* Timer Type ********"

    ''' <summary>
    ''' Element type of TimerArray, whose used length is tracked in TimerCount.
    ''' </summary>
    Structure TimerType
        Dim ExpiryTime As Date
        Dim CheckTime As Date
        Dim Enabled As Boolean
    End Structure

#End Region

#Region "*********** API Variables etc ****************"
    Public BrowserLanguage As String = "en"
    Public UseProxy As Boolean = False
    Public ProxyName As String = ""
    Public ProxyPort As Integer = 0
    Public UseDirectConnect As Boolean = True
    Public UseProxyAuthentication As Boolean = False
    Public ProxyUser As String = ""
    Public ProxyPass As String = ""
#End Region

    Public BrowserIdString As String = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1)"

    ' Error message for all WinInet functions.
    Public Const INTERNET_ERROR_BASE As Long = 12000 '   ' subtracted from all below error codes
    ''' <summary>
    ''' Each code is the base plus an offset, so ERROR_INTERNET_TIMEOUT is 12000 + 2 = 12002. The
    ''' offsets have gaps (35 and 51 have no constant here), so a code cannot be turned back into a
    ''' name by counting.
    ''' </summary>
    Public Const ERROR_INTERNET_OUT_OF_HANDLES As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 1)
    Public Const ERROR_INTERNET_TIMEOUT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 2)
    Public Const ERROR_INTERNET_EXTENDED_ERROR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 3)
    Public Const ERROR_INTERNET_INTERNAL_ERROR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 4)
    Public Const ERROR_INTERNET_INVALID_URL As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 5)
    Public Const ERROR_INTERNET_UNRECOGNIZED_SCHEME As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 6)
    Public Const ERROR_INTERNET_NAME_NOT_RESOLVED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 7)
    Public Const ERROR_INTERNET_PROTOCOL_NOT_FOUND As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 8)
    Public Const ERROR_INTERNET_INVALID_OPTION As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 9)
    Public Const ERROR_INTERNET_BAD_OPTION_LENGTH As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 10)
    Public Const ERROR_INTERNET_OPTION_NOT_SETTABLE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 11)
    Public Const ERROR_INTERNET_SHUTDOWN As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 12)
    Public Const ERROR_INTERNET_INCORRECT_USER_NAME As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 13)
    Public Const ERROR_INTERNET_INCORRECT_PASSWORD As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 14)
    Public Const ERROR_INTERNET_LOGIN_FAILURE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 15)
    Public Const ERROR_INTERNET_INVALID_OPERATION As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 16)
    Public Const ERROR_INTERNET_OPERATION_CANCELLED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 17)
    Public Const ERROR_INTERNET_INCORRECT_HANDLE_TYPE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 18)
    Public Const ERROR_INTERNET_INCORRECT_HANDLE_STATE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 19)
    Public Const ERROR_INTERNET_NOT_PROXY_REQUEST As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 20)
    Public Const ERROR_INTERNET_REGISTRY_VALUE_NOT_FOUND As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 21)
    Public Const ERROR_INTERNET_BAD_REGISTRY_PARAMETER As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 22)
    Public Const ERROR_INTERNET_NO_DIRECT_ACCESS As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 23)
    Public Const ERROR_INTERNET_NO_CONTEXT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 24)
    Public Const ERROR_INTERNET_NO_CALLBACK As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 25)
    Public Const ERROR_INTERNET_REQUEST_PENDING As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 26)
    Public Const ERROR_INTERNET_INCORRECT_FORMAT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 27)
    Public Const ERROR_INTERNET_ITEM_NOT_FOUND As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 28)
    Public Const ERROR_INTERNET_CANNOT_CONNECT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 29)
    Public Const ERROR_INTERNET_CONNECTION_ABORTED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 30)
    Public Const ERROR_INTERNET_CONNECTION_RESET As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 31)
    Public Const ERROR_INTERNET_FORCE_RETRY As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 32)
    Public Const ERROR_INTERNET_INVALID_PROXY_REQUEST As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 33)
    Public Const ERROR_INTERNET_NEED_UI As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 34)
    Public Const ERROR_INTERNET_HANDLE_EXISTS As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 36)
    Public Const ERROR_INTERNET_SEC_CERT_DATE_INVALID As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 37)
    Public Const ERROR_INTERNET_SEC_CERT_CN_INVALID As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 38)
    Public Const ERROR_INTERNET_HTTP_TO_HTTPS_ON_REDIR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 39)
    Public Const ERROR_INTERNET_HTTPS_TO_HTTP_ON_REDIR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 40)
    Public Const ERROR_INTERNET_MIXED_SECURITY As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 41)
    Public Const ERROR_INTERNET_CHG_POST_IS_NON_SECURE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 42)
    Public Const ERROR_INTERNET_POST_IS_NON_SECURE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 43)
    Public Const ERROR_INTERNET_CLIENT_AUTH_CERT_NEEDED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 44)
    Public Const ERROR_INTERNET_INVALID_CA As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 45)
    Public Const ERROR_INTERNET_CLIENT_AUTH_NOT_SETUP As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 46)
    Public Const ERROR_INTERNET_ASYNC_THREAD_FAILED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 47)
    Public Const ERROR_INTERNET_REDIRECT_SCHEME_CHANGE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 48)
    Public Const ERROR_INTERNET_DIALOG_PENDING As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 49)
    Public Const ERROR_INTERNET_RETRY_DIALOG As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 50)
    Public Const ERROR_INTERNET_HTTPS_HTTP_SUBMIT_REDIR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 52)
    Public Const ERROR_INTERNET_INSERT_CDROM As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 53)

    ' FTP API errors
    Public Const ERROR_FTP_TRANSFER_IN_PROGRESS As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 110)
    ''' <summary>
    ''' FTP codes sit at offsets 110 to 112 above the base, for example 12110 for a transfer already
    ''' in progress.
    ''' </summary>
    Public Const ERROR_FTP_DROPPED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 111)
    Public Const ERROR_FTP_NO_PASSIVE_MODE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 112)

    ' gopher API errors
    Public Const ERROR_GOPHER_PROTOCOL_ERROR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 130)
    ''' <summary>
    ''' Gopher codes take offsets 130 to 138.
    ''' </summary>
    Public Const ERROR_GOPHER_NOT_FILE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 131)
    Public Const ERROR_GOPHER_DATA_ERROR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 132)
    Public Const ERROR_GOPHER_END_OF_DATA As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 133)
    Public Const ERROR_GOPHER_INVALID_LOCATOR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 134)
    Public Const ERROR_GOPHER_INCORRECT_LOCATOR_TYPE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 135)
    Public Const ERROR_GOPHER_NOT_GOPHER_PLUS As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 136)
    Public Const ERROR_GOPHER_ATTRIBUTE_NOT_FOUND As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 137)
    Public Const ERROR_GOPHER_UNKNOWN_LOCATOR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 138)

    ' HTTP API errors
    Public Const ERROR_HTTP_HEADER_NOT_FOUND As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 150)
    ''' <summary>
    ''' HTTP codes take offsets 150 to 156, 160 to 162 and 168; the gaps are filled by the extra
    ''' Internet codes declared below.
    ''' </summary>
    Public Const ERROR_HTTP_DOWNLEVEL_SERVER As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 151)
    Public Const ERROR_HTTP_INVALID_SERVER_RESPONSE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 152)
    Public Const ERROR_HTTP_INVALID_HEADER As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 153)
    Public Const ERROR_HTTP_INVALID_QUERY_REQUEST As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 154)
    Public Const ERROR_HTTP_HEADER_ALREADY_EXISTS As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 155)
    Public Const ERROR_HTTP_REDIRECT_FAILED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 156)
    Public Const ERROR_HTTP_NOT_REDIRECTED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 160)
    Public Const ERROR_HTTP_COOKIE_NEEDS_CONFIRMATION As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 161)
    Public Const ERROR_HTTP_COOKIE_DECLINED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 162)
    Public Const ERROR_HTTP_REDIRECT_NEEDS_CONFIRMATION As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 168)

    ' additional Internet API error codes
    Public Const ERROR_INTERNET_SECURITY_CHANNEL_ERROR As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 157)
    ''' <summary>
    ''' These fill offsets 157 to 159, 163 to 167 and 169 to 171, between the HTTP codes, so the
    ''' numbers of the two groups interleave.
    ''' </summary>
    Public Const ERROR_INTERNET_UNABLE_TO_CACHE_FILE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 158)
    Public Const ERROR_INTERNET_TCPIP_NOT_INSTALLED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 159)
    Public Const ERROR_INTERNET_DISCONNECTED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 163)
    Public Const ERROR_INTERNET_SERVER_UNREACHABLE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 164)
    Public Const ERROR_INTERNET_PROXY_SERVER_UNREACHABLE As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 165)
    Public Const ERROR_INTERNET_BAD_AUTO_PROXY_SCRIPT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 166)
    Public Const ERROR_INTERNET_UNABLE_TO_DOWNLOAD_SCRIPT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 167)
    Public Const ERROR_INTERNET_SEC_INVALID_CERT As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 169)
    Public Const ERROR_INTERNET_SEC_CERT_REVOKED As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 170)
    Public Const ERROR_INTERNET_FAILED_DUETOSECURITYCHECK As Long = (Global.DalriRa.INTERNET_ERROR_BASE + 171)

    'WinInet generic flags.
    Public Const INTERNET_ERROR_LAST As Long = ERROR_INTERNET_FAILED_DUETOSECURITYCHECK

    ' InternetOpenUrl/InternetOpenUrlA/InternetOpenUrlW dwFlag values:
    Public Const INTERNET_FLAG_RELOAD As Long = &H80000000
    Public Const INTERNET_FLAG_RAW_DATA As Long = &H40000000
    Public Const INTERNET_FLAG_EXISTING_CONNECT As Long = &H20000000

    ' InternetOpen flags:
    Public Const INTERNET_FLAG_ASYNC As Long = &H10000000
    Public Const INTERNET_FLAG_PASSIVE As Long = &H8000000

    ' cache flags:
    ' INTERNET_FLAG_NO_CACHE_WRITE
    '   Don't add this URL to the cache
    Public Const INTERNET_FLAG_NO_CACHE_WRITE As Long = &H4000000

    ' /// OBSOLETE CONSTANT - leave this for now, to keep people's code compatible
    ' isn't going to write out files to the cache, whether or not they're designated
    ' INTERNET_FLAG_MAKE_PERSISTENT
    '   Make this item the last to be deleted within it's group
    Public Const INTERNET_FLAG_DONT_CACHE As Long = INTERNET_FLAG_NO_CACHE_WRITE
    Public Const INTERNET_FLAG_MAKE_PERSISTENT As Long = &H2000000
    Public Const INTERNET_FLAG_FROM_CACHE As Long = &H1000000
    ''' <summary>
    ''' INTERNET_FLAG_OFFLINE is the same bit as FROM_CACHE, and DONT_CACHE above is the same bit as
    ''' NO_CACHE_WRITE, so a test for either name in a pair also matches the other.
    ''' </summary>
    Public Const INTERNET_FLAG_OFFLINE As Long = INTERNET_FLAG_FROM_CACHE

    ' security flags:
    ' INTERNET_FLAG_SECURE
    '   Make sure all accesses to this item are done over a persistent channel
    Public Const INTERNET_FLAG_SECURE As Long = &H800000

    ' INTERNET_FLAG_RESTRICTED_ZONE unsupported on this system version
    ' it only does something on NT 3.x or win95

    ' flags controlling what is and is not cached
    ' INTERNET_FLAG_NO_AUTO_REDIRECT
    '     Don't handle redirections automatically
    Public Const INTERNET_FLAG_KEEP_CONNECTION As Long = &H400000
    Public Const INTERNET_FLAG_NO_AUTO_REDIRECT As Long = &H200000
    Public Const INTERNET_FLAG_READ_PREFETCH As Long = &H100000
    Public Const INTERNET_FLAG_NO_COOKIES As Long = &H80000
    Public Const INTERNET_FLAG_NO_AUTH As Long = &H40000
    Public Const INTERNET_FLAG_CACHE_IF_NET_FAIL As Long = &H10000

    '  WININET related flag
    Public Const INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTP As Long = &H8000
    Public Const INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTPS As Long = &H4000
    Public Const INTERNET_FLAG_IGNORE_CERT_DATE_INVALID As Long = &H2000
    Public Const INTERNET_FLAG_IGNORE_CERT_CN_INVALID As Long = &H1000

    ' UI only options\behavior
    ' INTERNET_FLAG_RESYNCHRONIZE
    '   Bypass cache
    Public Const INTERNET_FLAG_RESYNCHRONIZE As Long = &H800

    ' INTERNET_FLAG_HYPERLINK
    '   Go off-line if net fails
    Public Const INTERNET_FLAG_HYPERLINK As Long = &H400

    '   Don't show any UI
    Public Const INTERNET_FLAG_NO_UI As Long = &H200

    ' mask of security related flags.
    '  Retrieve, do not add to the cache
    Public Const INTERNET_FLAG_PRAGMA_NOCACHE As Long = &H100

    ' This one came out of necessity.  Once HttpSendRequest[Ex] has been called
    ' changing these flags will do nothing (ie. it's too late to change the flags)
    ' so instead there's and option to set them instead
    Public Const INTERNET_FLAG_CACHE_ASYNC As Long = &H80

    ' flags which may affect format of data - per request or per handle:
    ' remove backup flags - they're now obsolete
    Public Const INTERNET_FLAG_FORMS_SUBMIT As Long = &H40
    Public Const INTERNET_FLAG_NEED_FILE As Long = &H10
    ''' <summary>
    ''' NEED_FILE and MUST_CACHE_REQUEST share the value &amp;H10; setting one sets both.
    ''' </summary>
    Public Const INTERNET_FLAG_MUST_CACHE_REQUEST As Long = &H10

    ' for FTP downloads
    Public Const INTERNET_FLAG_TRANSFER_ASCII As Long = &H1
    ''' <summary>
    ''' ASCII and binary transfer are two separate low bits, 1 and 2.
    ''' </summary>
    Public Const INTERNET_FLAG_TRANSFER_BINARY As Long = &H2


    ' flags we will be changing - should be "or"ed with existing request flags
    '   Always pick identical encoding for HEAD & GET
    Public Const SECURITY_INTERNET_MASK As Long = (INTERNET_FLAG_IGNORE_CERT_CN_INVALID Or INTERNET_FLAG_IGNORE_CERT_DATE_INVALID Or INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTP Or INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTPS)
    Public Const INTERNET_FLAGS_MASK As Long = -268566573
    Public Const INTERNET_ERROR_MASK_INSERT_CDROM As Long = &H1

    'wininet.h has been updated for Platform SDK and Win2000, here are the changes :
    '
    '*** INTERNET_FLAGS_MASK has changed ***
    'Replaced by
    '  INTERNET_OPTIONS_MASK
    '
    Public Const INTERNET_OPTIONS_MASK As Long = 268566572


    ' generic function definitions
    '++
    '
    ' Generic types & defines for use by both ANSI & UNICODE versions of
    ' functions
    '
    '
    ' flags common to open functions (not InternetOpenUrl):
    '
    '  Do asynchronous operations using callbacks
    Public Const WININET_API_FLAG_ASYNC As Long = &H1

    ' all WinInet functions are performed synchronously
    Public Const WININET_API_FLAG_SYNC As Long = &H4

    ' return handle to synchronous object with asynchronous children
    Public Const WININET_API_FLAG_USE_CONTEXT As Long = &H8

    Public Const INTERNET_NO_CALLBACK As Long = 0
    Public Const INTERNET_OPEN_TYPE_PRECONFIG As Long = 0 ' use registry configuration
    Public Const INTERNET_OPEN_TYPE_DIRECT As Long = 1 ' direct to net
    Public Const INTERNET_OPEN_TYPE_PROXY As Long = 3 ' via named proxy
    Public Const INTERNET_DEFAULT_HTTP_PORT As Long = 80 '    ' Hyper Text Transport Protocol Port
    Public Const INTERNET_DEFAULT_HTTPS_PORT As Long = 443 '   ' Hyper Text Transport Protocol over Secure Socket Layer

    Public Const INTERNET_SERVICE_HTTP As Long = 3

    Public Const HTTP_QUERY_RAW_HEADERS_CRLF As Long = 22
    ''' <summary>
    ''' Each Running flag is paired with a LastTime. Every LastTime starts one day before the moment
    ''' this module is first touched, so the first elapsed-time check against it always sees at
    ''' least a day gone by.
    ''' </summary>
    Public GetSellingRunning As Boolean = False
    Public GetSellingLastTime As Date = Now.AddDays(-1)

    Public GetSellerListRunning As Boolean = False
    Public GetSellerListLastTime As Date = Now.AddDays(-1)

    Public GetSoldRunning As Boolean = False
    Public GetSoldLastTime As Date = Now.AddDays(-1)

    Public GetWatchingRunning As Boolean = False
    Public GetWatchingLastTime As Date = Now.AddDays(-1)

    Public GetBuyingRunning As Boolean = False
    Public GetBuyingLastTime As Date = Now.AddDays(-1)

    Public GetWonRunning As Boolean = False
    Public GetWonLastTime As Date = Now.AddDays(-1)

    Public GetLostRunning As Boolean = False
    Public GetLostLastTime As Date = Now.AddDays(-1)

    Public GetSearchingRunning As Boolean = False
    Public GetSearchingLastTime As Date = Now.AddDays(-1)

    Public ThreadClass As New cProThreads
    Public ThreadPro As New cProThreads

#Region "******* Icons *****************"
    Public IconCheckoutBlue As String = "iconCkoutBlue_20x20.gif"
    Public IconCheckoutGrey As String = "iconCkoutGry_20x20.gif"

    Public IconCheckoutReqTotal As String = "iconCkoutReqTotal_20x20.gif"

    Public IconPaidBlue As String = "iconPaidBlue_20x20.gif"
    Public IconPaidGrey As String = "iconPaidGry_20x20.gif"
    Public IconPaidWaiting As String = "iconPending_16x16.gif"

    Public IconShipBlue As String = "iconShipBlue_20x20.gif"
    Public IconShipGrey As String = "iconShipGry_20x20.gif"

    Public IconFdbkBlue As String = "iconFdbkBlu_20x20.gif"
    Public IconFdbkGrey As String = "iconFdbkGry_20x20.gif"

    Public IconFdbkNtrBlue As String = "iconFdbkNtrBlu_20x20.gif"
    Public IconFdbkNtrGrey As String = "iconFdbkNtrGry_20x20.gif"

    Public IconPrintedBlue As String = "iconPrintBlue_20x20.gif"
    Public IconPrintedGrey As String = "iconPrintGry_20x20.gif"

    Public IconArchived As String = "iconArchived_20x20.gif"
    Public IconArchivedRed As String = "iconArchivedRed_20x20.gif"

    ' The sold views' status cells share one bitmap per icon file, read from disk once.
    Private IconCache As New Dictionary(Of String, Bitmap)
    ''' <summary>
    ''' Caches one Bitmap for each exact path string, so "a.gif" and ".\a.gif" become two entries,
    ''' and a relative name is resolved against the current directory. Every caller gets the same
    ''' shared object back, so disposing it would break it for all later callers. If the file is
    ''' missing, New Bitmap throws before anything is stored, so the next call tries the file again.
    ''' </summary>
    Public Function GetIcon(ByVal path As String) As Bitmap
        If Not IconCache.ContainsKey(path) Then
            IconCache(path) = New Bitmap(path)
        End If
        Return IconCache(path)
    End Function

#End Region
    Public PreviousListedCategory As Long = 0
    Public PreviousListedCategoryString As String = ""
    Public PreviousItemID As Long

    Public CategoryID As Long
    Public Category As String

    Public CategoryID1 As Long
    Public CategoryID2 As Long
    Public Category1 As String
    Public Category2 As String

#Region "*** Dalrira footer string "
    Public DalriRahttp As String = "http://www.dalrira.example"
    Public DalriRaImages As String = DalriRahttp & "/dalrira/images/"
    ''' <summary>
    ''' Chr(34) puts the double quotes around attribute values; vbLf separates the two paragraphs,
    ''' and the string ends with a closing BODY tag.
    ''' </summary>
    Public DalriRaFooter As String = "<p align=" & Chr(34) & "center" & Chr(34) & "><font size=" & Chr(34) & "-1" & Chr(34) & " face=" & Chr(34) & "Microsoft Sans Serif" & Chr(34) & "> Listed with DalriRa - Auction Management Software</font> </p>" + vbLf + _
    "<p align=" & Chr(34) & "center" & Chr(34) & "><a href=" & Chr(34) & "http://www.dalrira.example" & Chr(34) & "><img src=" & Chr(34) & "http://www.dalrira.example/dalrira/images/DalriRaLogoNew.png" & Chr(34) & " alt=" & Chr(34) & "dalrira eBay management program and live auctions" & Chr(34) & " border=" & Chr(34) & "0" & Chr(34) & "></a></p>" + vbLf + _
    "</BODY>"

    Public DalriRaTracker As String = ""
    Public TrackerEnabled As Boolean = True
#End Region


#Region "**** Template repeat section ***"
    ''' <summary>
    ''' Both markers include their two leading spaces, and GetRepeatSection matches them exactly, so
    ''' a template whose marker lacks those spaces is not found.
    ''' </summary>
    Public RepeatSectionStart As String = "  <!--Start_of_Repeat_Section-->"
    Public RepeatSectionEnd As String = "  <!--End_of_Repeat_Section-->"
#End Region

    Public gSenderAddress As String = ""

#Region "***** Directories ********"
    Public ImagePath As String = "c:\DalriRa"
    Public PicImagesPath As String = "c:\DalriRa\PicImages"
#End Region

    ''' <summary>
    ''' Selects the user's row in every LastUpdates query in this module.
    ''' </summary>
    Public CurrentUserID As Long
    Public CurrPrefId As Integer = 1
    Public CurrentUserName As String

    Public OfficialTimeDiff As Long
    Public PaypalInfo As PaypalInfoType

    Public LastOrientation As OrientationType

    ''' <summary>
    ''' Cache of processed images, kept in step with FileArray index by index. PicArray fills it and
    ''' returns clones, and it must already be dimensioned before PicArray is called.
    ''' </summary>
    Public Newpicarray() As System.Drawing.Image
    Public FileArray() As OriginalType
    ''' <summary>
    ''' Upper bound 12 gives thirteen slots.
    ''' </summary>
    Public ModArray(12) As String
    ''' <summary>
    ''' Number of FileArray entries in use; PicArray reduces it when an image cannot be processed.
    ''' </summary>
    Public FileCount As Integer

    Public CJID As String = "YOUR_CJ_ID"

    ' Variables relating to the upload pictures form
    Public TimerArray() As TimerType
    Public TimerCount As Integer
    '*******************
    '******* Site Search Strings ***
    Public UserToken As String = "YOUR_USER_TOKEN"

    ''' <summary>
    ''' Both connection strings end at "Data Source=", so a database path has to be appended before
    ''' they are used.
    ''' </summary>
    Public ConnString As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="

    '******** Connection string for the shipping price database
    Public DatabaseDir As String
    Public ConnStringShipping As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source="
    ''' <summary>
    ''' The one connection that every database helper here sets as its recordset's ActiveConnection
    ''' or calls Execute on; it must be open before any of them runs.
    ''' </summary>
    Public cnn As New ADODB.Connection
    ''' <summary>
    ''' Receives the affected-row count that cnn.Execute returns through its by-reference argument.
    ''' </summary>
    Public RecordsAffected As Object


#Region " G E T M Y I P A D D R E S S "


    ''' <summary>
    ''' Lazily fetches and caches this machine's address from the web service.
    ''' </summary>
    Function GetMyIPAddress() As String

        ' Once an address is cached, this value is the result and the service is not contacted
        ' again.
        GetMyIPAddress = MyIPAddress

        If MyIPAddress = "" Then
            Dim myIP As New DalriRaWS.Service1
            ' The proxy timeout is in milliseconds, so the call waits at most five seconds.
            myIP.Timeout = 5000
            Try
                ' A failure is swallowed and leaves MyIPAddress empty, so the next call tries the
                ' service again.
                MyIPAddress = myIP.GetMyIPAddress
            Catch ex As Exception
            End Try

            GetMyIPAddress = MyIPAddress

        End If

    End Function


#End Region


#Region "***** Generally Useful Functions *******"

    ''' <summary>
    ''' Turns a day count into a listing-duration code: "GTC" passes through, "7" gives "Days_7",
    ''' and "0" or any non-numeric text such as "" gives "GTC". The input string itself is appended,
    ''' so "7.5", which is numeric and rounds to 8 rather than 0, gives "Days_7.5".
    ''' </summary>
    Public Function getListingDurationFromDays(ByVal inDuration As String) As String

        If inDuration = "GTC" Then
            Return inDuration
        End If

        If IsNumeric(inDuration) Then
            If CInt(inDuration) = 0 Then
                Return "GTC"
            End If
            Return "Days_" + inDuration
        End If

        Return "GTC"

    End Function

    ''' <summary>
    ''' Blocks the calling thread for tts milliseconds; called on the UI thread, it freezes the
    ''' window for that long.
    ''' </summary>
    Public Sub Sleep(ByVal tts As Integer)


        System.Threading.Thread.Sleep(tts)

    End Sub
    ''' <summary>
    ''' Returns the first index whose item's itemdata equals SearchID, or -1 if none does, which is
    ''' also the ComboBox value for no selection. itemdata is reached by late binding, so an item
    ''' without that member throws MissingMemberException.
    ''' </summary>
    Function GetIndexInCombo(ByVal cmbIn As ComboBox, ByVal SearchID As Integer) As Integer
        'This searches the comb for the category id, and sets the index to that category
        Dim i As Integer = -1
        Dim index As Integer = -1
        For i = 0 To cmbIn.Items.Count - 1
            If cmbIn.Items(i).itemdata = SearchID Then
                index = i
                Exit For
            End If
        Next
        Return (index)

    End Function
    ''' <summary>
    ''' Converts with CInt, which rounds halves to even: "3.7" gives 4 and 2.5 gives 2. Nothing,
    ''' DBNull or any text that cannot be converted gives 0.
    ''' </summary>
    Function GetMeInt(ByVal inobject As Object) As Integer
        If inobject Is Nothing Then Return 0
        Dim testval As Integer
        Try
            testval = CInt(inobject)
        Catch ex As Exception
            testval = 0
        End Try

        Return testval
    End Function

    ''' <summary>
    ''' Single and Double values are formatted with two decimals in the current culture, so 3.456
    ''' gives "3.46"; a Decimal falls to Case Else and keeps its own digits, so 3.5D gives "3.5".
    ''' Nothing gives "".
    ''' </summary>
    Function GetMe(ByVal inobject As Object) As String
        If inobject Is Nothing Then Return ""
        Select Case Type.GetTypeCode(inobject.GetType())
            Case TypeCode.Single, TypeCode.Double
                Return Format(inobject, "0.00")
            Case Else
                Return inobject.ToString
        End Select
    End Function


#End Region

#Region "*** couple of useful string functions ***"

    ''' <summary>
    ''' Builds a year-month-day hour:minute:second text with 24-hour time. Month 3 and hour 9 become
    ''' "03" and "09"; the year is padded only to two digits, so a four-digit year is left as it is.
    ''' </summary>
    Function DateToDBShort(ByVal TheDate As Date) As String

        Return String.Concat(New String() {TheDate.Year.ToString.PadLeft(2, Convert.ToChar("0")), "-", TheDate.Month.ToString.PadLeft(2, Convert.ToChar("0")), "-", TheDate.Day.ToString.PadLeft(2, Convert.ToChar("0")), " ", TheDate.Hour.ToString.PadLeft(2, Convert.ToChar("0")), ":", TheDate.Minute.ToString.PadLeft(2, Convert.ToChar("0")), ":", TheDate.Second.ToString.PadLeft(2, Convert.ToChar("0"))})

    End Function

    ''' <summary>
    ''' Undoes removebadchars: "it''s" becomes "it's".
    ''' </summary>
    Function RemoveDouble(ByVal instring As String) As String

        Return Replace(instring, "''", "'")
    End Function


#End Region

#Region "*** Make sure a directory is created ***"

    ''' <summary>
    ''' Dir with vbDirectory also returns plain files, so if a file already has this name nothing is
    ''' created.
    ''' </summary>
    Public Sub CheckCreateDir(ByVal dirname As String)

        Dim tempstring As String = ""
        'Check that the directory exists

        tempstring = Dir(dirname, vbDirectory)

        If tempstring = "" Then
            MkDir(dirname)
        End If

    End Sub


#End Region

#Region "******* ITEM SPECIFIC FUNCTIONS *********"

    ''' <summary>
    ''' Returns the index of the first entry flagged GalleryImage. The loop stops at UBound - 1, so
    ''' the last entry is never examined, and when no examined entry is flagged the result is 0, the
    ''' same as when entry 0 is flagged.
    ''' </summary>
    Function GetCheckedGalleryItem(ByVal DescrItems() As cTemplates.DescItemsType) As Integer

        Dim retvalue As Integer = 0
        For Counter As Integer = 0 To UBound(DescrItems) - 1
            If DescrItems(Counter).GalleryImage = True Then
                retvalue = Counter
                Exit For
            End If
        Next

        Return retvalue

    End Function

#End Region

#Region "********* TEMPLATE SPECIFIC FUNCTIONS *********"

    ' these maybe able to be moved to cTemplates, or the ones from cTemplates moved here

    Public Function LoadTemplate(ByVal TemplateFilename As String) As String
        ' ReadFile returns "" on any failure, so a missing template yields an empty string rather
        ' than an exception.
        LoadTemplate = ReadFile(TemplateFilename)
    End Function
    ''' <summary>
    ''' VB compares Nothing as equal to "", so a Nothing replacement takes the second branch and the
    ''' tag is removed. Replace is case-sensitive here, so "{TITLE}" does not match "{title}".
    ''' </summary>
    Public Sub ReplaceBracketed(ByRef HTMLString As String, ByVal ReplaceString As String, ByVal ReplaceByString As String)
        If ReplaceByString <> "" Then
            HTMLString = Replace(HTMLString, ReplaceString, ReplaceByString)
        Else
            HTMLString = Replace(HTMLString, ReplaceString, "")
        End If

    End Sub


    ''' <summary>
    ''' Cuts the repeat section out of HTMLString, returns it, and leaves "{REPEATED_SECTION}" in
    ''' its place. Using the short markers S = "[s]" and E = "[e]" on "A[s]X[e]\nB", the return
    ''' value is "[s]X[e]\n" and HTMLString becomes "A{REPEATED_SECTION}B". The one character after
    ''' the end marker therefore goes into the returned text and not into the remainder.
    ''' </summary>
    Public Function GetRepeatSection(ByRef HTMLString As String) As String

        Dim Repeatstring As String
        Dim BeforeString As String

        Try
            ' InStr is 1-based and returns 0 when the start marker is missing. Mid with start 0
            ' throws, so the Catch returns "" and HTMLString is untouched, because it is assigned
            ' only at the end.
            Repeatstring = Mid(HTMLString, InStr(HTMLString, RepeatSectionStart))
            Repeatstring = Mid(Repeatstring, 1, InStr(Repeatstring, RepeatSectionEnd) + RepeatSectionEnd.Length)

            BeforeString = Mid(HTMLString, 1, InStr(HTMLString, RepeatSectionStart) - 1)

            BeforeString = BeforeString & "{REPEATED_SECTION}" & Mid(HTMLString, InStr(HTMLString, RepeatSectionEnd) + RepeatSectionEnd.Length + 1)

            HTMLString = BeforeString

            GetRepeatSection = Repeatstring
        Catch ex As Exception
            GetRepeatSection = ""
        End Try
    End Function
#End Region

#Region "******* IMAGE UPLOADER ****"
    ''' <summary>
    ''' Reads the whole file into memory and sends it in one call. Opening the file is outside the
    ''' Try, so a missing file throws to the caller; a failure in the service call instead logs and
    ''' returns "".
    ''' </summary>
    Public Function UploadVideo(ByVal Filename As String, ByVal RemoteFilename As String) As String
        Dim outstring As String = ""
        Dim myService As New DalriRaWS.Service1

        Dim sendfile As New FileStream(Filename, FileMode.Open, IO.FileAccess.Read)


        Dim fileSize As Long = sendfile.Length
        Dim transData(fileSize) As Byte
        sendfile.Read(transData, 0, fileSize)
        Dim inStream As New MemoryStream(transData)
        Dim rotatedImage() As Byte = inStream.ToArray()


        'Send the file to the server...

        Try
            ' 1200000 milliseconds is twenty minutes.
            myService.Timeout = 1200000

            outstring = myService.UploadVideo(rotatedImage, RemoteFilename)
        Catch ex As Exception
            outstring = ""
            cLog.LogError("Unable to upload image", cLog.LogPriorityType.DalriRaNoResponse)
        End Try

        Return outstring

    End Function
    ''' <summary>
    ''' Asks the service for a remote picture name for CurrentUserName, waiting up to ten seconds.
    ''' It returns "" on any failure, and SendAllImagesToHost relies on that.
    ''' </summary>
    Public Function GetRemoteImageFilename() As String

        Dim myService As New DalriRaWS.Service1

        Dim outstring As String = ""

        Try
            myService.Timeout = 10000
            outstring = myService.GetImageFilename(CurrentUserName)
        Catch ex As Exception

        End Try

        Return outstring

    End Function

    ''' <summary>
    ''' Same as GetRemoteImageFilename, but for a video name.
    ''' </summary>
    Public Function GetRemoteVideoFilename() As String

        Dim myService As New DalriRaWS.Service1

        Dim outstring As String = ""

        Try
            myService.Timeout = 10000
            outstring = myService.GetVideoFilename(CurrentUserName)
        Catch ex As Exception

        End Try

        Return outstring

    End Function

    ''' <summary>
    ''' Re-encodes any image GDI+ can read as JPEG bytes before sending, so a PNG is uploaded as
    ''' JPEG whatever RemoteFilename says. Loading is outside the Try, so an unreadable file throws
    ''' to the caller; a failed upload logs and returns "".
    ''' </summary>
    Public Function UploadImage(ByVal Filename As String, ByVal RemoteFilename As String) As String

        Dim outstring As String = ""
        Dim myService As New DalriRaWS.Service1

        Dim transData() As Byte
        Dim inStream As New MemoryStream()


        Dim oImage As System.Drawing.Image

        'Load the image into the memory stream...

        oImage = System.Drawing.Image.FromFile(Filename)
        oImage.Save(inStream, System.Drawing.Imaging.ImageFormat.Jpeg)
        ' Disposing releases the file handle that Image.FromFile holds, once the bytes are in the
        ' memory stream.
        oImage.Dispose()
        transData = inStream.ToArray()


        'Send the resultant image to the server...

        Try
            ' The service call may take up to a minute.
            myService.Timeout = 60000

            outstring = myService.UploadImage(transData, RemoteFilename)
        Catch ex As Exception
            outstring = ""
            cLog.LogError("Unable to upload image", cLog.LogPriorityType.DalriRaNoResponse)
        End Try

        Return outstring

    End Function

    ''' <summary>
    ''' Uploads one description picture, rotating it first when needed, and stores the remote name
    ''' in the entry. ImageFilename is only tested against Nothing; the file that is actually sent
    ''' is the entry's PicImageFilename.
    ''' </summary>
    Public Function SendImageToHost(ByRef DescRItems() As cTemplates.DescItemsType, ByVal ImageFilename As String, ByVal Index As Integer, ByVal RemoteFilename As String) As String

        Dim returnstring As String = ""

        If Not (ImageFilename Is Nothing) Then

            '*** do we use the big picture or the small one?
            'Right so now we have the link to the image
            'We need to send it to the server, then get back the link to the image
            If DescRItems(Index).ImageRotated > 0 And InStr(DescRItems(Index).PicImageFilename, "Rotated") = 0 Then
                Dim tempImage As Bitmap = System.Drawing.Image.FromFile(DescRItems(Index).PicImageFilename)
                Dim r As New RotateImage()

                ' Clone, then Dispose, so the working copy no longer depends on the file handle
                ' FromFile opened.
                Dim CurrentImage As Image = tempImage.Clone
                tempImage.Dispose()
                tempImage = r.DoRotate(CurrentImage, DescRItems(Index).ImageRotated)
                CurrentImage = tempImage.Clone
                tempImage.Dispose()

                DescRItems(Index).PicImageFilename = Replace(DescRItems(Index).PicImageFilename, "_resized", "_resizedRotated")
                ' When the name had no "_resized", the copy goes to the UploadImages folder, and
                ' every dot in the file name is replaced, so "my.photo.jpg" becomes
                ' "my_resizedRotated.photo_resizedRotated.jpg".
                If InStr(DescRItems(Index).PicImageFilename, "Rotated") = 0 Then DescRItems(Index).PicImageFilename = "c:\DalriRa\UploadImages\" & IO.Path.GetFileName(DescRItems(Index).PicImageFilename).Replace(".", "_resizedRotated.")

                CurrentImage.Save(DescRItems(Index).PicImageFilename)
                CurrentImage.Dispose()


            End If


            ' The entry is modified in place through the ByRef array, so the caller sees both the
            ' new PicImageFilename and UploadedFilename ("" on failure).
            returnstring = UploadImage(DescRItems(Index).PicImageFilename, RemoteFilename)
            DescRItems(Index).UploadedFilename = returnstring

            ' Lets the UI process pending messages between uploads, which also allows other event
            ' handlers to run at this point.
            Application.DoEvents()

        End If

        Return returnstring

    End Function
    ''' <summary>
    ''' Same sequence as SendImageToHost for multi-picture entries, with one difference: the rotated
    ''' image is saved to LocalFilename, and that file is uploaded, while only the Filename text is
    ''' renamed to include "Rotated", which keeps a later call from rotating again.
    ''' </summary>
    Public Function SendImageToHostMP(ByRef SelectedRpics() As cTemplates.MultiPicsType, ByVal ImageFilename As String, ByVal Index As Integer, ByVal RemoteFilename As String) As String

        Dim returnstring As String = ""

        If Not (ImageFilename Is Nothing) Then

            '*** do we use the big picture or the small one?
            'Right so now we have the link to the image
            'We need to send it to the server, then get back the link to the image
            If SelectedRpics(Index).Rotate > 0 And InStr(SelectedRpics(Index).Filename, "Rotated") = 0 Then
                Dim tempImage As Bitmap = System.Drawing.Image.FromFile(SelectedRpics(Index).Filename)
                Dim r As New RotateImage()

                Dim CurrentImage As Image = tempImage.Clone
                tempImage.Dispose()
                tempImage = r.DoRotate(CurrentImage, SelectedRpics(Index).Rotate)
                CurrentImage = tempImage.Clone
                tempImage.Dispose()

                SelectedRpics(Index).Filename = Replace(SelectedRpics(Index).Filename, "_resized", "_resizedRotated")

                CurrentImage.Save(SelectedRpics(Index).LocalFilename)
                CurrentImage.Dispose()


            End If

            returnstring = UploadImage(SelectedRpics(Index).LocalFilename, RemoteFilename)
            SelectedRpics(Index).RemoteFilename = returnstring

            Application.DoEvents()

        End If

        Return returnstring

    End Function
    ''' <summary>
    ''' Uploads nothing; it only reserves a remote name for every entry and stores it in
    ''' UploadedFilename. Status turns False if any name comes back "", but the loop still goes on
    ''' to the remaining entries. An empty array has UBound -1, so no iteration runs and True is
    ''' returned.
    ''' </summary>
    Public Function SendAllImagesToHost(ByRef DescrItems() As cTemplates.DescItemsType) As Boolean
        Dim Counter As Integer = 0
        Dim Status As Boolean = True

        For Counter = 0 To UBound(DescrItems)
            Dim RemoteFilename As String = ""
            RemoteFilename = GetRemoteImageFilename()
            If RemoteFilename = "" Then Status = False
            DescrItems(Counter).UploadedFilename = RemoteFilename

        Next

        ' Set whether or not every name was obtained.
        g_UploadItemsPresent = True

        Return Status

    End Function

#End Region

    ''' <summary>
    ''' Removes everything from "&lt;!--X--&gt;" through "&lt;!--/X--&gt;", plus the one character
    ''' after the closing marker. With X = "P", "a&lt;!--P--&gt;b&lt;!--/P--&gt;\nc" becomes "ac".
    ''' If the start marker is missing, Mid gets length -1 and throws, the Catch swallows it, and
    ''' HTMLString stays unchanged.
    ''' </summary>
    Sub DeleteBit(ByRef HTMLString As String, ByVal ReplaceString As String)

        Dim startstring As String = "<!--" + ReplaceString + "-->"
        Dim endstring As String = "<!--/" + ReplaceString + "-->"

        Try
            'Take off the rest of the outstring
            'here, get the rest of the outstring
            Dim startpart As String = Mid(HTMLString, 1, InStr(HTMLString, startstring) - 1)
            startpart += Mid(HTMLString, InStr(HTMLString, endstring) + endstring.Length + 1)

            HTMLString = startpart

        Catch ex As Exception


        End Try


    End Sub
    ''' <summary>
    ''' True only when the join of CategoriesAttribute2CS and CatsAttributes has at least one row
    ''' for the category with AttOrder above -1. Any error during the query leaves the result False.
    ''' </summary>
    Public Function CheckItemSpecifics(ByVal CatId As Long) As Boolean

        CheckItemSpecifics = False
        '**** first check if there is a valid set of item specifics for this category ID 

        Dim rst As New ADODB.Recordset
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' CatId is a Long turned into text, so only digits and a minus sign can reach the SQL.
        Dim dbstring As String = "Select * from CategoriesAttribute2CS, CatsAttributes where CategoriesAttribute2CS.AttributeID=CatsAttributes.charsetID and CategoriesAttribute2CS.CategoryID=" + CatId.ToString + " and AttOrder > -1 order by CatsAttributes.AttOrder"
        Try
            rst.Open(dbstring)

            If rst.EOF Then
                CheckItemSpecifics = False
                Exit Try
            Else
                CheckItemSpecifics = True
            End If
        Catch ex As Exception


        End Try

        ' Close sits in its own Try because closing a recordset that never opened throws.
        Try
            rst.Close()
        Catch ex As Exception

        End Try


    End Function
    ''' <summary>
    ''' Returns AttributeId from the first row the database returns for the category, or -1 when the
    ''' category has no row; the query has no ORDER BY, so with several rows the choice follows the
    ''' database's row order.
    ''' </summary>
    Public Function GetCharacteristicsSet(ByVal CatId As Long) As Long


        '**** first check if there is a valid set of item specifics for this category ID 

        Dim rst As New ADODB.Recordset
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim dbstring As String = "Select * from CategoriesAttribute2CS where CategoriesAttribute2CS.CategoryID=" + CatId.ToString
        Try
            rst.Open(dbstring)

            If rst.EOF Then
                GetCharacteristicsSet = -1
                Exit Try
            Else
                GetCharacteristicsSet = rst.Fields("AttributeId").Value
            End If
        Catch ex As Exception


        End Try

        rst.Close()

    End Function
#Region "****** FILE FUNCTIONS ***********"
    ''' <summary>
    ''' When this runs, DatabaseDir must name the folder holding the shipped dalrira.mdb;
    ''' afterwards it names c:\DalriRa\Database. The database is copied only when none is there
    ''' yet, so an existing working copy is never overwritten.
    ''' </summary>
    Public Sub CreateAllDirectories()
        Dim dirname As String = ""

        dirname = "c:\DalriRa"
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = PicImagesPath
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = "c:\DalriRa\Thumbs"
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = "c:\DalriRa\Log"
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = "c:\DalriRa\Temp"
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = LabelsInvoicesDir
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = SoundsDir
        Dim filename As String = ""
        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)

            ' The .wav files are copied only when the Sounds folder is created on this run, so a
            ' file deleted later from an existing folder is not put back. Dir with a pattern
            ' returns the first match, and each Dir() without arguments returns the next, until
            ' "".
            filename = Dir(Application.StartupPath + "/Sounds/*.wav")

            Do While filename <> ""
                FileCopy(Application.StartupPath + "/Sounds/" + filename, dirname + "\" + filename)
                filename = Dir()
            Loop

        End If


        dirname = "c:\DalriRa\Database"

        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        If Dir(dirname + "\dalrira.mdb") = "" Then
            FileCopy(DatabaseDir + "\dalrira.mdb", dirname + "\dalrira.mdb")
        End If

        DatabaseDir = dirname

        '*** create the video directory for uploading ****
        dirname = "c:\dalrira\UploadImages"

        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

        dirname = "c:\dalrira\Video"

        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If


        dirname = "c:\dalrira\ffmpeg"

        If Dir(dirname, vbDirectory) = "" Then
            MkDir(dirname)
        End If

    End Sub
    ''' <summary>
    ''' Returns the whole text of the file, or "" on any failure, so an empty file and a missing
    ''' file look the same to callers. OpenText reads the file as UTF-8.
    ''' </summary>
    Public Function ReadFile(ByVal infilename As String) As String

        Dim inreader As System.IO.StreamReader
        Dim outstring As String

        Try
            inreader = System.IO.File.OpenText(infilename)
            outstring = inreader.ReadToEnd()

            inreader.Close()
            inreader.Dispose()
        Catch ex As Exception
            Return ("")
        End Try

        Return outstring

    End Function

#End Region
#Region "***** This is the web address functions ******"

    ''' <summary>
    ''' Returns the picture at remoteURL, or Nothing on any failure. GetResponse throws for error
    ''' statuses such as 404, so those give Nothing too.
    ''' </summary>
    Function ImageDownload(ByVal remoteURL As String) As Image

        Try
            Dim request As Net.HttpWebRequest
            request = Net.HttpWebRequest.Create(remoteURL)
            ' The timeout is 2000 milliseconds and covers waiting for the response.
            request.Timeout = 2000
            Dim response As Net.HttpWebResponse
            response = request.GetResponse()
            ' The picture is read into memory and the response let go, so its connection is free again.
            Dim picture As New IO.MemoryStream
            response.GetResponseStream().CopyTo(picture)
            response.Close()
            ' CopyTo leaves the stream at its end, so it is rewound before decoding. The stream is
            ' left open because a Bitmap made from a stream needs that stream for as long as the
            ' image lives.
            picture.Position = 0
            Return System.Drawing.Bitmap.FromStream(picture)
        Catch ex As Exception

        End Try
        Return Nothing

    End Function
#End Region
#Region "***** This cleans some hTML video files ***"

    ''' <summary>
    ''' Deletes only these exact, case-sensitive tag strings: "&lt;BR&gt;" or "&lt;br /&gt;" stay,
    ''' and a plain "&lt;p&gt;" stays even though every "&lt;/p&gt;" is removed.
    ''' </summary>
    Public Function CleanHTML(ByVal instring As String) As String

        Dim outstring As String = instring

        outstring = Replace(outstring, "<br>", "")
        outstring = Replace(outstring, "<br/>", "")
        outstring = Replace(outstring, "<tr>", "")
        outstring = Replace(outstring, "</tr>", "")
        outstring = Replace(outstring, "<td>", "")
        outstring = Replace(outstring, "</td>", "")
        outstring = Replace(outstring, "<p xmlns:x=urn:schemas-microsoft-com:xslt>", "")
        outstring = Replace(outstring, "</p>", "")
        outstring = Replace(outstring, "<li>", "")
        outstring = Replace(outstring, "</li>", "")
        outstring = Replace(outstring, "<b>", "")
        outstring = Replace(outstring, "</b>", "")
        outstring = Replace(outstring, "<ol>", "")
        outstring = Replace(outstring, "</ol>", "")

        Return outstring

    End Function
#End Region

#Region "Threaded forms and thread loads !  ***"
    'First, have a generic one...........
    Public Sub ShowThreadForm(ByVal myform As Form)

        ' The form object is passed to cOpenForm, and its subOpenForm runs on a new thread.
        Dim NewForm As New cOpenForm(myform)
        ' New threads are foreground by default, so the process stays alive while this thread is
        ' running.
        Dim MyThread As New Thread(AddressOf NewForm.subOpenForm)

        MyThread.Start()
        ' Returns once the form is up, so work that ends at once cannot close it before it shows.
        Do While Not myform.IsHandleCreated AndAlso MyThread.IsAlive
            Thread.Sleep(10)
        Loop

    End Sub


#End Region

#Region "************ Pre-loaded arrays ******"

    'Array just for the multi form
    'Declare a similar function with movernd notfirst booleans as required.
    'Same for the main window

    Public Function PicArray(ByVal ImgNum As Integer) As System.Drawing.Image

        ' Callers always get a clone, so they can dispose their copy without harming the cached
        ' image. Index checks happen before the Try, so an index outside Newpicarray throws to the
        ' caller.
        If Not (Newpicarray(ImgNum) Is Nothing) Then
            Return CType(Newpicarray(ImgNum).Clone, System.Drawing.Image)
        End If

        Dim Counter As Integer
        Dim currImage As System.Drawing.Image

' On failure, the file names after ImgNum are shifted down one place and the same index is tried
' again. With files A, B and C, FileCount 3, and B failing at ImgNum 1, C moves to index 1,
' FileCount becomes 2, and C is processed. If C also fails, FileCount drops to 1 and Nothing is
' returned.
CountError:
        Try
            Newpicarray(ImgNum) = ProcessImage(ImgNum, 96).Clone

            currImage = CType(Newpicarray(ImgNum).Clone, System.Drawing.Image)

        Catch ex As Exception

            For Counter = ImgNum To FileCount - 2
                If Not (FileArray(Counter + 1).Filename Is Nothing) Then
                    FileArray(Counter).Filename = FileArray(Counter + 1).Filename
                Else
                    ' A Nothing name marks the end of the used entries. FileCount is set one past
                    ' this point so that the decrement below leaves it at Counter.
                    FileCount = Counter + 1
                    Exit For
                End If

            Next

            FileCount = FileCount - 1

            If ImgNum < FileCount Then
                GoTo CountError
            Else
                currImage = Nothing

            End If

        End Try

        Return currImage

    End Function

    Private Function ProcessImage(ByVal imgnum As Integer, ByVal Rsize As Integer) As System.Drawing.Image

        Dim slashpos As Integer = FileArray(imgnum).Filename.LastIndexOf(IO.Path.DirectorySeparatorChar)
        Dim LastPart As String = FileArray(imgnum).Filename.Substring(slashpos + 1, FileArray(imgnum).Filename.Length - (slashpos + 1))
        Dim LocalPFolder As String

        Dim tempstring As String = FileArray(imgnum).Filename
        ' A name with no separator makes InStrRev return 0, and Mid is then given length -1 and
        ' throws, which PicArray handles by dropping the file.
        tempstring = Mid(tempstring, 1, InStrRev(tempstring, IO.Path.DirectorySeparatorChar) - 1)
        tempstring = Mid(tempstring, InStrRev(tempstring, IO.Path.DirectorySeparatorChar) + 1)

        LocalPFolder = tempstring

        Dim errorstring As String = ""
        Dim OrigImage As Image

        ' An old copy is deleted first; if the delete fails, the name is stored in errorstring,
        ' and the Save below may then fail as well, silently.
        If IO.File.Exists(PicImagesPath + "\" + LocalPFolder + "_" + LastPart) Then
            Try
                FileSystem.Kill(PicImagesPath + "\" + LocalPFolder + "_" + LastPart)
            Catch ex As Exception
                errorstring = FileArray(imgnum).Filename
            End Try

        End If


        '**** We need to rotate the photograph to make the original image

        Dim LoadThumbs As New LoadThumbsAndRotate
        Dim origImage1 As Bitmap = LoadThumbs.LoadBigImage(FileArray(imgnum).Filename)
        'Now rotate this thing and save it...
        Dim tempImage As Image


        ' With orientation value 9, the image's shape decides: a wider image gets Rsize as the
        ' first size argument, anything else as the second. Portrait mode with a tall image also
        ' uses the second; every other case uses the first.
        If LastOrientation = CType(9, OrientationType) Then
            If origImage1.Width > origImage1.Height Then
                tempImage = LoadThumbs.LoadImageAndRotate(origImage1, Rsize, 0, LastOrientation)
            Else
                tempImage = LoadThumbs.LoadImageAndRotate(origImage1, 0, Rsize, LastOrientation)
            End If
        ElseIf LastOrientation = OrientationType.Portrait And origImage1.Height > origImage1.Width Then
            tempImage = LoadThumbs.LoadImageAndRotate(origImage1, 0, Rsize, LastOrientation)
        Else
            tempImage = LoadThumbs.LoadImageAndRotate(origImage1, Rsize, 0, LastOrientation)
        End If

        origImage1.Dispose()

        'this is where the images are saved
        Try

            tempImage.Save(PicImagesPath + "\" + LocalPFolder + "_" + LastPart)

        Catch ex As Exception

        End Try

        OrigImage = CType(tempImage.Clone, Image)

        tempImage.Dispose()


        Return OrigImage

    End Function
#End Region
#Region "****  F O R M A T T I N G   P R I C E   *** "

    ''' <summary>
    ''' Formats the number as text with the requested digits, so 1234.567 with 2 digits becomes
    ''' "1,234.57" in a culture that groups with commas, then converts that text back to Double
    ''' using the same culture.
    ''' </summary>
    Public Function Round(ByVal Number As Double, Optional ByVal NumDigitsAfterDecimal As Integer = 0) As Double

        Round = FormatNumber(Number, NumDigitsAfterDecimal)

    End Function

#End Region
#Region "**** M O R E   S T R I N G   F U N C T I O N S   ***"

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal: "it's" becomes
    ''' "it''s". Nothing gives "".
    ''' </summary>
    Public Function removebadchars(ByVal instring As String) As String

        Dim outstring As String = instring
        If instring Is Nothing Then Return ""
        outstring = Replace(outstring, "'", "''")
        Return outstring

    End Function

#End Region

#Region "*********************************************************"
#Region "************ U R L  L I N K S *********************"

    ''' <summary>
    ''' The function name acts as the result variable, and only its SiteAddress field is set. Any
    ''' site code not listed falls to Case Else and gets the US address.
    ''' </summary>
    Private Function GetSiteSearchString(ByVal SiteId As SiteCodeType) As SearchInfoType

        Select Case SiteId
            Case SiteCodeType.Australia
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.com.au/ws/eBayISAPI.dll"
            Case SiteCodeType.Taiwan
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX   /ws/eBayISAPI.dll"
            Case SiteCodeType.Canada
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.ca/ws/eBayISAPI.dll"
            Case SiteCodeType.France
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX/ws/eBayISAPI.dll"
            Case SiteCodeType.India
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX/ws/eBayISAPI.dll"
            Case SiteCodeType.Italy
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX/ws/eBayISAPI.dll"
            Case SiteCodeType.Netherlands
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX/ws/eBayISAPI.dll"
            Case SiteCodeType.Singapore
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX/ws/eBayISAPI.dll"
            Case SiteCodeType.Spain
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.XX/ws/eBayISAPI.dll"
            Case SiteCodeType.UK
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.co.uk/ws/eBayISAPI.dll"
            Case SiteCodeType.US
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.com/ws/eBayISAPI.dll"
            Case Else
                GetSiteSearchString.SiteAddress = "http://cgi.ebay.com/ws/eBayISAPI.dll"

        End Select

    End Function

    ''' <summary>
    ''' Same pattern as GetSiteSearchString, with shop hosts; unlisted site codes also fall back to
    ''' the US host.
    ''' </summary>
    Public Function GetSiteShopString(ByVal SiteId As SiteCodeType) As SearchInfoType

        Select Case SiteId
            Case SiteCodeType.Australia
                GetSiteShopString.SiteAddress = "http://shop.ebay.com.au"
            Case SiteCodeType.Taiwan
                GetSiteShopString.SiteAddress = "http://shop.ebay.be"
            Case SiteCodeType.Canada
                GetSiteShopString.SiteAddress = "http://shop.ebay.ca"
            Case SiteCodeType.France
                GetSiteShopString.SiteAddress = "http://shop.ebay.co.fr"
            Case SiteCodeType.India
                GetSiteShopString.SiteAddress = "http://shop.ebay.co.in"
            Case SiteCodeType.Italy
                GetSiteShopString.SiteAddress = "http://shop.ebay.co.it"
            Case SiteCodeType.Netherlands
                GetSiteShopString.SiteAddress = "http://shop.ebay.nl"
            Case SiteCodeType.Singapore
                GetSiteShopString.SiteAddress = "http://shop.ebay.com"
            Case SiteCodeType.Spain
                GetSiteShopString.SiteAddress = "http://shop.ebay.co.es"
            Case SiteCodeType.UK
                GetSiteShopString.SiteAddress = "http://shop.ebay.co.uk"
            Case SiteCodeType.US
                GetSiteShopString.SiteAddress = "http://shop.ebay.com"
            Case Else
                GetSiteShopString.SiteAddress = "http://shop.ebay.com"

        End Select

    End Function


    ''' <summary>
    ''' Looks up the stored site of an item, falling back to mSiteInfo.SiteCode when the Items table
    ''' has no row or its siteid cannot be converted. Opening the recordset is outside any Try, so
    ''' database errors reach the caller.
    ''' </summary>
    Private Function GetSiteIdForItemId(ByVal itemid As String) As Integer

        GetSiteIdForItemId = mSiteInfo.SiteCode

        Dim rst As New ADODB.Recordset
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        Dim dbstring As String = "Select * from Items where itemid='" + removebadchars(itemid) + "'"
        rst.Open(dbstring)

        If Not (rst.EOF) Then
            Try
                GetSiteIdForItemId = rst.Fields("siteid").Value
            Catch ex As Exception
                GetSiteIdForItemId = mSiteInfo.SiteCode

            End Try

        End If
        rst.Close()


    End Function
    ''' <summary>
    ''' The Integer site id goes into GetSiteSearchString, whose parameter is SiteCodeType, by
    ''' implicit conversion; the item id is appended to the site's ViewItem query.
    ''' </summary>
    Public Function MakeURL(ByVal itemid As String) As String

        Dim scounter As Integer = -1
        Dim SSSearch As SearchInfoType
        Dim SiteVpath As String

        scounter = GetSiteIdForItemId(itemid)

        SSSearch = GetSiteSearchString(scounter)

        SiteVpath = SSSearch.SiteAddress
        MakeURL = SiteVpath + "?ViewItem&item=" + itemid

    End Function
    ''' <summary>
    ''' The returned text has the same form as MakeURL's result; nothing from locstring appears in
    ''' it.
    ''' </summary>
    Public Function MakeURLWithLoc(ByVal Itemid As String, ByVal locstring As String) As String

        Dim tempstring As String
        Dim scounter As Integer = -1
        Dim SSSearch As SearchInfoType
        Dim SiteVpath As String
        Dim repstring As String

        scounter = GetSiteIdForItemId(Itemid)

        SSSearch = GetSiteSearchString(scounter)
        SiteVpath = SSSearch.SiteAddress
        tempstring = "RoverItem-" + CJID + "-" + Itemid
        repstring = URLEncode(Mid(locstring, 1, InStr(locstring, Itemid) + Itemid.Length - 1))
        MakeURLWithLoc = SiteVpath + "?ViewItem&item=" + Itemid


    End Function
    ''' <summary>
    ''' Uses the default site code, and returns the ViewItem query with an empty item value.
    ''' </summary>
    Public Function MakeMainURL() As String

        Dim tempstring As String
        Dim scounter As Integer = -1
        Dim MainSearch As SearchInfoType
        Dim SiteVpath As String

        scounter = mSiteInfo.SiteCode

        MainSearch = GetSiteSearchString(scounter)

        SiteVpath = MainSearch.SiteAddress
        tempstring = "RoverBrowse-" + CJID
        MakeMainURL = SiteVpath + "?ViewItem&item="

    End Function
    ''' <summary>
    ''' Decodes the named entities in the table, plus "&amp;#39;", into single characters. Entities
    ''' not in the table, such as "&amp;hellip;" or "&amp;#233;", are left alone, and matching is
    ''' case-sensitive, so "&amp;AMP;" stays. For codes 128 to 255, Chr uses the system's ANSI code
    ''' page, so the character produced depends on that code page.
    ''' </summary>
    Public Function HtmlZeichenconvert(ByVal HtmlString As String) As String

        Dim strHtml(255) As String
        Dim lngLoop As Long
        Dim strOutput As String

        strHtml(34) = "&quot;"
        strHtml(38) = "&amp;"
        strHtml(39) = "&#39;"
        strHtml(60) = "&lt;"
        strHtml(62) = "&gt;"
        strHtml(128) = "&euro;"
        strHtml(160) = "&nbsp;"
        strHtml(161) = "&iexcl;"
        strHtml(162) = "&cent;"
        strHtml(163) = "&pound;"
        strHtml(164) = "&curren;"
        strHtml(165) = "&yen;"
        strHtml(166) = "&brvbar;"
        strHtml(167) = "&sect;"
        strHtml(168) = "&uml;"
        strHtml(169) = "&copy;"
        strHtml(170) = "&ordf;"
        strHtml(171) = "&laquo;"
        strHtml(172) = "&not;"
        strHtml(173) = "&shy;"
        strHtml(174) = "&reg;"
        strHtml(175) = "&macr;"
        strHtml(176) = "&deg;"
        strHtml(177) = "&plusmn;"
        strHtml(178) = "&sup2;"
        strHtml(179) = "&sup3;"
        strHtml(180) = "&acute;"
        strHtml(181) = "&micro;"
        strHtml(182) = "&para;"
        strHtml(183) = "&middot;"
        strHtml(184) = "&cedil;"
        strHtml(185) = "&sup1;"
        strHtml(186) = "&ordm;"
        strHtml(187) = "&raquo;"
        strHtml(188) = "&frac14;"
        strHtml(189) = "&frac12;"
        strHtml(190) = "&frac34;"
        strHtml(191) = "&iquest;"
        strHtml(192) = "&Agrave;"
        strHtml(193) = "&Aacute;"
        strHtml(194) = "&Acirc;"
        strHtml(195) = "&Atilde;"
        strHtml(196) = "&Auml;"
        strHtml(197) = "&Aring;"
        strHtml(198) = "&AElig;"
        strHtml(199) = "&Ccedil;"
        strHtml(200) = "&Egrave;"
        strHtml(201) = "&Eacute;"
        strHtml(202) = "&Ecirc;"
        strHtml(203) = "&Euml;"
        strHtml(204) = "&Igrave;"
        strHtml(205) = "&Iacute;"
        strHtml(206) = "&Icirc;"
        strHtml(207) = "&Iuml;"
        strHtml(208) = "&ETH;"
        strHtml(209) = "&Ntilde;"
        strHtml(210) = "&Ograve;"
        strHtml(211) = "&Oacute;"
        strHtml(212) = "&Ocirc;"
        strHtml(213) = "&Otilde;"
        strHtml(214) = "&Ouml;"
        strHtml(215) = "&times;"
        strHtml(216) = "&Oslash;"
        strHtml(217) = "&Ugrave;"
        strHtml(218) = "&Uacute;"
        strHtml(219) = "&Ucirc;"
        strHtml(220) = "&Uuml;"
        strHtml(221) = "&Yacute;"
        strHtml(222) = "&THORN;"
        strHtml(223) = "&szlig;"
        strHtml(224) = "&agrave;"
        strHtml(225) = "&aacute;"
        strHtml(226) = "&acirc;"
        strHtml(227) = "&atilde;"
        strHtml(228) = "&auml;"
        strHtml(229) = "&aring;"
        strHtml(230) = "&aelig;"
        strHtml(231) = "&ccedil;"
        strHtml(232) = "&egrave;"
        strHtml(233) = "&eacute;"
        strHtml(234) = "&ecirc;"
        strHtml(235) = "&euml;"
        strHtml(236) = "&igrave;"
        strHtml(237) = "&iacute;"
        strHtml(238) = "&icirc;"
        strHtml(239) = "&iuml;"
        strHtml(240) = "&eth;"
        strHtml(241) = "&ntilde;"
        strHtml(242) = "&ograve;"
        strHtml(243) = "&oacute;"
        strHtml(244) = "&ocirc;"
        strHtml(245) = "&otilde;"
        strHtml(246) = "&ouml;"
        strHtml(247) = "&divide;"
        strHtml(248) = "&oslash;"
        strHtml(249) = "&ugrave;"
        strHtml(250) = "&uacute;"
        strHtml(251) = "&ucirc;"
        strHtml(252) = "&uuml;"
        strHtml(253) = "&yacute;"
        strHtml(254) = "&thorn;"
        strHtml(255) = "&yuml;"


        strOutput = HtmlString
        ' Entities are replaced in ascending code order, so "&amp;" is decoded before "&lt;". The
        ' input "&amp;lt;" therefore ends up as "<".
        For lngLoop = 1 To 255
            If Len(strHtml(lngLoop)) > 0 Then
                strOutput = Replace(strOutput, strHtml(lngLoop), Chr(lngLoop))
            End If
        Next

        HtmlZeichenconvert = strOutput

    End Function


    ''' <summary>
    ''' Leading and trailing spaces are trimmed first, so " a b " becomes "a+b". Letters, digits,
    ''' "*", "-" and "." are kept as they are.
    ''' </summary>
    Public Function URLEncode(ByVal strData As String) As String


        Dim lngPos As Integer
        Dim lngAsc As Integer
        Dim strValid As String
        Dim strChar As String
        Dim strTrimmed As String

        strValid = ""
        strTrimmed = Trim(strData)

        ' Convert each character in the text into the
        ' equivalent ASCII number. If a number falls
        ' outside of the range of 48 to 57, 65 to 90
        ' or 97 to 122 then convert it into a hex code.

        For lngPos = 1 To Len(strTrimmed)

            strChar = Mid(strTrimmed, lngPos, 1)
            lngAsc = Asc(strChar)

            If ((lngAsc >= 42) And (lngAsc <= 42)) Or _
            ((lngAsc >= 45) And (lngAsc <= 46)) Or _
            ((lngAsc >= 48) And (lngAsc <= 57)) Or _
            ((lngAsc >= 97) And (lngAsc <= 122)) Or _
            ((lngAsc >= 65) And (lngAsc <= 90)) Then

                ' En numeric value ( 0..9),  an alphabetic (a..z, A..Z) or a valid punctional char will
                ' not be changed.

                strValid = strValid & strChar

            ElseIf lngAsc = 32 Then

                ' A space will be replaced by a PLUS (+) sign according to RFC 3986

                strValid = strValid & "+"

            Else

                ' All other characters except those valid will be replaced by its hexadecimal
                ' representation and a PERCENT (%) sign. If the value is less than 16 then a 0 will be added
                ' according to  RFC 3986

                strValid = strValid & "%" & Hex(lngAsc)

            End If

        Next

        URLEncode = strValid


    End Function


#End Region

    ' This is a view DB function to check what needs to be updated
#Region " U P D A T E   S T A T U S   F U N C T I O N S ****"

    ''' <summary>
    ''' 0 gives "&lt; 1 Minute", 1 gives "1 Minute", 2 to 60 give "N Minutes", and anything above 60
    ''' gives "&gt; 1 Hour". A negative count, such as after the clock was set back, gives text like
    ''' "-3 Minutes".
    ''' </summary>
    Private Function ConvertTime(ByVal NumMins As Long) As String

        If NumMins = 0 Then
            Return "< 1 Minute"
        End If

        If NumMins > 60 Then
            Return "> 1 Hour"
        End If
        If NumMins = 1 Then
            Return (NumMins.ToString + " Minute")
        End If
        Return (NumMins.ToString + " Minutes")

    End Function

    ''' <summary>
    ''' Fills the three status texts from separate LastCall queries, one per call name; the values
    ''' are minutes despite the variable's name. WatchingText comes from the "GetBuying" column.
    ''' </summary>
    Public Sub UpdateStatusBar(ByRef SoldText As String, ByRef SellingText As String, ByRef WatchingText As String)

        Dim tempSeconds As Long

        tempSeconds = LastCall("GetSold")

        SoldText = ConvertTime(tempSeconds)

        tempSeconds = LastCall("GetSellerList")

        SellingText = ConvertTime(tempSeconds)

        tempSeconds = LastCall("GetBuying")

        WatchingText = ConvertTime(tempSeconds)


    End Sub

#Region " G e t  l a s t  u p d a t e "
    ''' <summary>
    ''' Returns the stored time in the user's CallName column of LastUpdates. When there is no row,
    ''' or the column holds Null, the result is a time 365 days ago. CallName must be a column of
    ''' that table; Open is not guarded, so errors reach the caller.
    ''' </summary>
    Public Function GetLastCall(ByVal CallName As String) As Date

        GetLastCall = Nothing

        Dim rst As New ADODB.Recordset
        Dim tempstring As String = "Select * from LastUpdates where (userid=" + CurrentUserID.ToString + ")"
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rst.Open(tempstring)

        If Not rst.EOF Then


            If rst.Fields(CallName).Value IsNot DBNull.Value Then
                GetLastCall = rst.Fields(CallName).Value
            Else
                GetLastCall = Now.AddDays(-365)
            End If

        Else
            GetLastCall = Now.AddDays(-365)
        End If


        rst.Close()

    End Function
    ''' <summary>
    ''' Returns the minutes since the CallName time was recorded for the current user. With no row,
    ''' or on any error including a Null column, the time used is 20 days ago, that is 28800
    ''' minutes, which ConvertTime shows as "&gt; 1 Hour".
    ''' </summary>
    Public Function LastCall(ByVal CallName As String) As Long

        Dim LastTime As Date

        Dim rst As New ADODB.Recordset
        Dim tempstring As String = "Select * from LastUpdates where (userid=" + CurrentUserID.ToString + ")"
        Try
            With rst
                .ActiveConnection = cnn
                .CursorType = ADODB.CursorTypeEnum.adOpenStatic
                .Open(tempstring)

                If Not rst.EOF Then
                    LastTime = rst.Fields(CallName).Value
                Else
                    LastTime = Now.AddDays(-20)
                End If

                rst.Close()
            End With

        Catch ex As Exception

            LastTime = Now.AddDays(-20)

        End Try

        Return DateDiff(Microsoft.VisualBasic.DateInterval.Minute, LastTime, Now)

    End Function
    ''' <summary>
    ''' Like LastCall but in seconds. The two fallbacks differ: no row means 30 days ago (2592000
    ''' seconds), while an error means 20 days ago (1728000 seconds).
    ''' </summary>
    Public Function LastCallSeconds(ByVal CallName As String) As Long

        Dim LastTime As Date
        Dim rst As New ADODB.Recordset
        Dim dbstring As String = "Select * from LastUpdates where (userid=" + CurrentUserID.ToString + ")"
        Try
            rst.ActiveConnection = cnn
            rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic

            rst.Open(dbstring)

            If Not rst.EOF Then
                LastTime = rst.Fields(CallName).Value
            Else
                LastTime = Now.AddDays(-30)
            End If

            rst.Close()
        Catch ex As Exception
            LastTime = Now.AddDays(-20)

        End Try

        Return DateDiff(Microsoft.VisualBasic.DateInterval.Second, LastTime, Now)

    End Function
#End Region
#Region " S e t  l a s t  u p d a t e "
    ''' <summary>
    ''' The recordset only tests whether the user already has a LastUpdates row: if so, the column
    ''' is updated, otherwise a row is inserted. KeyName is inserted into the SQL as a column name,
    ''' for example "GetSold" as read by LastCall, and the time is written as text in the current
    ''' culture's format.
    ''' </summary>
    Public Sub SetLastUpdate(ByVal KeyName As String)
        Dim mystring As String
        Dim rst As New ADODB.Recordset
        Dim ConnSql As String = "Select * from LastUpdates  where userid=" + CurrentUserID.ToString
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rst.Open(ConnSql)

        If Not rst.EOF Then
            mystring = "update LastUpdates set " + KeyName + "='" + Now.ToString + "' where userid=" + CurrentUserID.ToString

        Else
            mystring = "insert into LastUpdates ([" + KeyName + "],[UserID]) values ('" + Now.ToString + "'," + CurrentUserID.ToString + ")"
        End If
        cnn.Execute(mystring, RecordsAffected)

        rst.Close()

    End Sub

    ''' <summary>
    ''' Writes a time 29 days in the past instead of now, so a later LastCallSeconds reads about
    ''' 2505600 seconds, just under its 30-day fallback.
    ''' </summary>
    Public Sub ResetLastUpdate(ByVal KeyName As String)
        Dim mystring As String
        Dim rst As New ADODB.Recordset
        Dim ConnSql As String = "Select * from LastUpdates  where userid=" + CurrentUserID.ToString
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rst.Open(ConnSql)

        If Not rst.EOF Then
            mystring = "update LastUpdates set " + KeyName + "='" + DateAdd(DateInterval.Day, -29, Now).ToString + "' where userid=" + CurrentUserID.ToString

        Else
            mystring = "insert into LastUpdates ([" + KeyName + "],[UserID]) values ('" + DateAdd(DateInterval.Day, -29, Now).ToString + "'," + CurrentUserID.ToString + ")"
        End If
        cnn.Execute(mystring, RecordsAffected)

        rst.Close()

    End Sub

    ''' <summary>
    ''' Returns the largest value of IDRequired by sorting ascending and moving to the last row,
    ''' which the static cursor allows; every row of the table is fetched to do this. An empty table
    ''' gives -1.
    ''' </summary>
    Public Function GetLastEntry(ByVal TableName As String, ByVal IDRequired As String) As Long

        GetLastEntry = -1

        Dim rst As New ADODB.Recordset
        rst.ActiveConnection = cnn
        rst.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim dbstring As String = "Select * from " + TableName + " order by " + IDRequired + " ASC"

        rst.Open(dbstring)

        If Not (rst.EOF) Then
            rst.MoveLast()
            GetLastEntry = rst.Fields(IDRequired).Value
        End If

        rst.Close()

    End Function
#End Region

#End Region

#End Region

End Module
