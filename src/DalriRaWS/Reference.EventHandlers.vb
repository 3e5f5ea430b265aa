' Declares one delegate type per web service operation. Each delegate gives the signature a
' handler for that operation's completion event must have: a sender of type Object and an
' arguments object of the matching CompletedEventArgs class. The delegates hold no state and run
' no code; they only fix types. Option Strict On makes the compiler check handler signatures
' against these delegates and rejects implicit narrowing and late binding anywhere in the file.
' Option Explicit On requires every variable to be declared. GeneratedCodeAttribute only labels
' each delegate as tool-generated and changes nothing at run time.
Option Strict On
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DalriRaWS
    
    ''' <summary>
    ''' A handler attached to this delegate may declare e as AffiliateRegistrationCompletedEventArgs
    ''' or as a base type of it, such as Object. VB's relaxed delegate conversion treats that as a
    ''' widening, so it is allowed even with Option Strict On. Declaring e as an unrelated or
    ''' narrower type fails to compile. The same rule holds for every delegate below, each paired by
    ''' name with its own args class, so a handler written for one operation cannot be hooked to
    ''' another operation's event by mistake.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub AffiliateRegistrationCompletedEventHandler(ByVal sender As Object, ByVal e As AffiliateRegistrationCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub CheckUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As CheckUpdateCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub CheckUpdateNewCompletedEventHandler(ByVal sender As Object, ByVal e As CheckUpdateNewCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAdvertCampaignCompletedEventHandler(ByVal sender As Object, ByVal e As GetAdvertCampaignCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAffiliateLinksCompletedEventHandler(ByVal sender As Object, ByVal e As GetAffiliateLinksCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAllIPtoCountryCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllIPtoCountryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAllSplashTrackerStatsCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllSplashTrackerStatsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAllTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetCharityDomainsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCharityDomainsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetCharityRegionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCharityRegionsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetConfigFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetConfigFileCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetCurrentSplashAdvertCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurrentSplashAdvertCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetGalleryView24HTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetGalleryView24HTMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetGalleryViewHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetGalleryViewHTMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetHighestRatingTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetHighestRatingTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetIPtoCountryZipCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPtoCountryZipCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetImageFilenameCompletedEventHandler(ByVal sender As Object, ByVal e As GetImageFilenameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetLatestTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetLatestTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetListOfCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As GetListOfCategoriesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetMyIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetMyIPAddressCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetNumDownloadsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNumDownloadsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetPopularTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPopularTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetShipPackageServiceMappingCompletedEventHandler(ByVal sender As Object, ByVal e As GetShipPackageServiceMappingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetShipPackagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetShipPackagesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetShipToLocationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetShipToLocationsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetSplashTrackerStatsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSplashTrackerStatsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetTemplatesForCategoryCompletedEventHandler(ByVal sender As Object, ByVal e As GetTemplatesForCategoryCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetTemplatesFromListCompletedEventHandler(ByVal sender As Object, ByVal e As GetTemplatesFromListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetTopLevelTestCompletedEventHandler(ByVal sender As Object, ByVal e As GetTopLevelTestCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetTrackerHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetTrackerHTMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetVideoFilenameCompletedEventHandler(ByVal sender As Object, ByVal e As GetVideoFilenameCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetVideoHTMLCompletedEventHandler(ByVal sender As Object, ByVal e As GetVideoHTMLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GeteMailTemplatesCompletedEventHandler(ByVal sender As Object, ByVal e As GeteMailTemplatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LogImpressionsAndClicksCompletedEventHandler(ByVal sender As Object, ByVal e As LogImpressionsAndClicksCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LogListedItemCompletedEventHandler(ByVal sender As Object, ByVal e As LogListedItemCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LogListedItemFullCompletedEventHandler(ByVal sender As Object, ByVal e As LogListedItemFullCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub LogPicturesForListingCompletedEventHandler(ByVal sender As Object, ByVal e As LogPicturesForListingCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub RegUserCompletedEventHandler(ByVal sender As Object, ByVal e As RegUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub TestCategoriesCompletedEventHandler(ByVal sender As Object, ByVal e As TestCategoriesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UpdateSQLCompletedEventHandler(ByVal sender As Object, ByVal e As UpdateSQLCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UploadImageCompletedEventHandler(ByVal sender As Object, ByVal e As UploadImageCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub UploadVideoCompletedEventHandler(ByVal sender As Object, ByVal e As UploadVideoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub testcreatedirCompletedEventHandler(ByVal sender As Object, ByVal e As testcreatedirCompletedEventArgs)
    
End Namespace
