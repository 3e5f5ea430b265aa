Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DalriRaWS

    ''' <summary>
    ''' Client proxy for the seller tool's SOAP service, bound to Service1Soap. Every operation
    ''' comes in four forms: a blocking call, a Begin/End pair, and an event-based Async method
    ''' whose result arrives through a Completed event. The base SoapHttpClientProtocol builds each
    ''' request from the attributes on the blocking method. The Begin/End and Async forms share that
    ''' description by passing the same operation name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each operation has one cached callback, created on its first event-based call and reused
        ''' afterwards. Each callback hands the finished call to the matching
        ''' On...OperationCompleted method.
        ''' </summary>
        Private AffiliateRegistrationOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Read and written only by the GetAffiliateLinksAsync overload that takes userState. An
        ''' instance that makes only blocking or Begin/End calls leaves it Nothing for its whole
        ''' life.
        ''' </summary>
        Private GetAffiliateLinksOperationCompleted As System.Threading.SendOrPostCallback

        Private LogImpressionsAndClicksOperationCompleted As System.Threading.SendOrPostCallback

        Private LogPicturesForListingOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAdvertCampaignOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCharityDomainsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetCharityRegionsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetVideoFilenameOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' The lower-case start matches the testcreatedir operation. The completion method this
        ''' field is later set to point at uses the same spelling.
        ''' </summary>
        Private testcreatedirOperationCompleted As System.Threading.SendOrPostCallback

        Private GetImageFilenameOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' Once set, this delegate is handed to every later UploadVideoAsync call, so uploads that
        ''' are pending together share it. Each completion still carries its own call's userState in
        ''' the InvokeCompletedEventArgs it receives.
        ''' </summary>
        Private UploadVideoOperationCompleted As System.Threading.SendOrPostCallback

        Private UploadImageOperationCompleted As System.Threading.SendOrPostCallback

        Private GetVideoHTMLOperationCompleted As System.Threading.SendOrPostCallback

        Private RegUserOperationCompleted As System.Threading.SendOrPostCallback

        Private GetMyIPAddressOperationCompleted As System.Threading.SendOrPostCallback

        Private LogListedItemOperationCompleted As System.Threading.SendOrPostCallback

        Private LogListedItemFullOperationCompleted As System.Threading.SendOrPostCallback

        Private CheckUpdateOperationCompleted As System.Threading.SendOrPostCallback

        Private CheckUpdateNewOperationCompleted As System.Threading.SendOrPostCallback

        Private GeteMailTemplatesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetShipPackageServiceMappingOperationCompleted As System.Threading.SendOrPostCallback

        Private GetShipPackagesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetShipToLocationsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTrackerHTMLOperationCompleted As System.Threading.SendOrPostCallback

        Private GetGalleryViewHTMLOperationCompleted As System.Threading.SendOrPostCallback

        Private GetGalleryView24HTMLOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAllTemplatesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetNumDownloadsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTemplatesFromListOperationCompleted As System.Threading.SendOrPostCallback

        Private GetLatestTemplatesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetHighestRatingTemplatesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetPopularTemplatesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTemplatesForCategoryOperationCompleted As System.Threading.SendOrPostCallback

        Private TestCategoriesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetListOfCategoriesOperationCompleted As System.Threading.SendOrPostCallback

        Private GetSplashTrackerStatsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAllSplashTrackerStatsOperationCompleted As System.Threading.SendOrPostCallback

        Private GetIPtoCountryZipOperationCompleted As System.Threading.SendOrPostCallback

        Private GetAllIPtoCountryOperationCompleted As System.Threading.SendOrPostCallback

        Private UpdateSQLOperationCompleted As System.Threading.SendOrPostCallback

        Private GetConfigFileOperationCompleted As System.Threading.SendOrPostCallback

        Private GetTopLevelTestOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' None of these callback fields is ever reset to Nothing, so the delegate stored here
        ''' lives as long as the proxy object.
        ''' </summary>
        Private GetCurrentSplashAdvertOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' This is True once UseDefaultCredentials has been assigned through this class, or when
        ''' the starting URL was not local. While it is False, moving Url from a local address to a
        ''' non-local one turns default credentials off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        ''' <summary>
        ''' The endpoint comes from the application settings entry, so the service address can
        ''' change through configuration without touching this class.
        ''' </summary>
        Public Sub New()
            ' The base protocol constructor runs before anything else here, so the shadowing Url
            ' and UseDefaultCredentials properties below act on a fully built base object.
            MyBase.New
            ' This goes through the shadowing Url property below, so the credential rule in its
            ' setter applies to this first assignment as well.
            Me.Url = Global.DalriRa.My.MySettings.Default.DalriRa_DalriRaWS_Service1
            ' A local development endpoint gets the current Windows credentials. The flag stays
            ' False so that pointing Url at a remote host later switches those credentials off
            ' again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing UseDefaultCredentials property, whose
                ' setter also sets useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' Resetting the flag must come after the assignment above. With the two lines
                ' swapped, the property setter would leave the flag True, and a later move to a
                ' remote URL would keep the Windows credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the flag is set as if the caller had chosen. After that,
                ' changing Url never alters UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' The property uses Shadows, not Overrides. Code that holds this object through a
        ''' SoapHttpClientProtocol or other base-class reference reaches the base Url directly and
        ''' skips the credential rule in the setter.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter reads the base value directly, so this property and a base-class
                ' reference always report the same URL. Only the setters behave differently.
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only on a move from a local URL to a non-local
                ' one that the caller has not overridden. For example, if settings point at
                ' localhost port 1234, credentials start on; setting Url to a remote host turns
                ' them off, unless UseDefaultCredentials was assigned first. The old URL is tested
                ' first, and AndAlso stops there when it is not local.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property rather than the shadowing one, so the flag
                    ' stays False. For example, moving from localhost port 1234 to localhost port
                    ' 5678 never reaches this line, because the new URL also tests local and
                    ' credentials stay on.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The check above reads the previous URL from the base, so this assignment must
                ' stay after it.
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' This property shadows the base one so that every assignment, True or False, is recorded
        ''' as the caller's choice. Assignments made through a base-class reference are not
        ''' recorded.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' The getter reads the base value, so a False written through MyBase by the Url
                ' setter shows up here as well.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The setting lives only in the base property, and this class keeps no copy of its
                ' own. This getter and a base-class reference therefore always agree on the
                ' current value.
                MyBase.UseDefaultCredentials = value
                ' From here on, the Url setter leaves credentials alone, even if the value just
                ' assigned was False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised only for calls started through AffiliateRegistrationAsync. The blocking and
        ''' Begin/End forms never raise it. The same holds for every Completed event below.
        ''' </summary>
        Public Event AffiliateRegistrationCompleted As AffiliateRegistrationCompletedEventHandler

        ''' <summary>
        ''' Handlers receive the results, error, cancelled flag and user state that
        ''' OnGetAffiliateLinksOperationCompleted packs into GetAffiliateLinksCompletedEventArgs.
        ''' </summary>
        Public Event GetAffiliateLinksCompleted As GetAffiliateLinksCompletedEventHandler

        Public Event LogImpressionsAndClicksCompleted As LogImpressionsAndClicksCompletedEventHandler

        Public Event LogPicturesForListingCompleted As LogPicturesForListingCompletedEventHandler

        Public Event GetAdvertCampaignCompleted As GetAdvertCampaignCompletedEventHandler

        Public Event GetCharityDomainsCompleted As GetCharityDomainsCompletedEventHandler

        Public Event GetCharityRegionsCompleted As GetCharityRegionsCompletedEventHandler

        Public Event GetVideoFilenameCompleted As GetVideoFilenameCompletedEventHandler

        Public Event testcreatedirCompleted As testcreatedirCompletedEventHandler

        Public Event GetImageFilenameCompleted As GetImageFilenameCompletedEventHandler

        ''' <summary>
        ''' A timed-out or rejected upload started through UploadVideoAsync is reported only through
        ''' this event. No handler means no one hears of it.
        ''' </summary>
        Public Event UploadVideoCompleted As UploadVideoCompletedEventHandler

        Public Event UploadImageCompleted As UploadImageCompletedEventHandler

        Public Event GetVideoHTMLCompleted As GetVideoHTMLCompletedEventHandler

        Public Event RegUserCompleted As RegUserCompletedEventHandler

        Public Event GetMyIPAddressCompleted As GetMyIPAddressCompletedEventHandler

        Public Event LogListedItemCompleted As LogListedItemCompletedEventHandler

        Public Event LogListedItemFullCompleted As LogListedItemFullCompletedEventHandler

        Public Event CheckUpdateCompleted As CheckUpdateCompletedEventHandler

        Public Event CheckUpdateNewCompleted As CheckUpdateNewCompletedEventHandler

        Public Event GeteMailTemplatesCompleted As GeteMailTemplatesCompletedEventHandler

        Public Event GetShipPackageServiceMappingCompleted As GetShipPackageServiceMappingCompletedEventHandler

        Public Event GetShipPackagesCompleted As GetShipPackagesCompletedEventHandler

        Public Event GetShipToLocationsCompleted As GetShipToLocationsCompletedEventHandler

        Public Event GetTrackerHTMLCompleted As GetTrackerHTMLCompletedEventHandler

        Public Event GetGalleryViewHTMLCompleted As GetGalleryViewHTMLCompletedEventHandler

        Public Event GetGalleryView24HTMLCompleted As GetGalleryView24HTMLCompletedEventHandler

        Public Event GetAllTemplatesCompleted As GetAllTemplatesCompletedEventHandler

        Public Event GetNumDownloadsCompleted As GetNumDownloadsCompletedEventHandler

        Public Event GetTemplatesFromListCompleted As GetTemplatesFromListCompletedEventHandler

        Public Event GetLatestTemplatesCompleted As GetLatestTemplatesCompletedEventHandler

        Public Event GetHighestRatingTemplatesCompleted As GetHighestRatingTemplatesCompletedEventHandler

        Public Event GetPopularTemplatesCompleted As GetPopularTemplatesCompletedEventHandler

        Public Event GetTemplatesForCategoryCompleted As GetTemplatesForCategoryCompletedEventHandler

        Public Event TestCategoriesCompleted As TestCategoriesCompletedEventHandler

        Public Event GetListOfCategoriesCompleted As GetListOfCategoriesCompletedEventHandler

        Public Event GetSplashTrackerStatsCompleted As GetSplashTrackerStatsCompletedEventHandler

        Public Event GetAllSplashTrackerStatsCompleted As GetAllSplashTrackerStatsCompletedEventHandler

        ''' <summary>
        ''' The reply is fully deserialized into a byte array before this event fires, so handlers
        ''' receive the whole payload at once rather than in pieces.
        ''' </summary>
        Public Event GetIPtoCountryZipCompleted As GetIPtoCountryZipCompletedEventHandler

        Public Event GetAllIPtoCountryCompleted As GetAllIPtoCountryCompletedEventHandler

        Public Event UpdateSQLCompleted As UpdateSQLCompletedEventHandler

        Public Event GetConfigFileCompleted As GetConfigFileCompletedEventHandler

        Public Event GetTopLevelTestCompleted As GetTopLevelTestCompletedEventHandler

        Public Event GetCurrentSplashAdvertCompleted As GetCurrentSplashAdvertCompletedEventHandler

        ''' <summary>
        ''' The SOAP action and the request and response namespaces here must match the service's
        ''' own declaration of this operation. The Wrapped style puts each argument in a child
        ''' element named after its parameter. Renaming AffiliateInfo on this method therefore
        ''' changes the element name sent to the server. Parameter names on the Begin and Async
        ''' forms do not affect the message.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/AffiliateRegistration", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AffiliateRegistration(ByVal AffiliateInfo As AffiliateRegistrationType) As Boolean
            ' Invoke finds this method by the name string and reads its attributes, so the string
            ' must equal the method name exactly. The argument array must follow the parameter
            ' order. A SOAP fault from the server is thrown here as SoapException, and a transport
            ' failure as WebException.
            Dim results() As Object = Me.Invoke("AffiliateRegistration", New Object() {AffiliateInfo})
            ' results(0) holds the return value. If it is Nothing, CType yields False, which looks
            ' the same as a False reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' In the Begin/End form, the callback runs when the response arrives and is not posted
        ''' back to the calling thread. Windows Forms code must marshal back to the UI thread before
        ''' touching controls. asyncState comes back as IAsyncResult.AsyncState.
        ''' </summary>
        Public Function BeginAffiliateRegistration(ByVal AffiliateInfo As AffiliateRegistrationType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array matches the blocking form's element for element, so both forms
            ' produce the same request body. The outcome is collected later through
            ' EndAffiliateRegistration.
            Return Me.BeginInvoke("AffiliateRegistration", New Object() {AffiliateInfo}, callback, asyncState)
        End Function

        ''' <summary>
        ''' This must receive the IAsyncResult returned by BeginAffiliateRegistration on this same
        ''' instance. Faults and transport errors from the call are thrown here, not in Begin.
        ''' </summary>
        Public Function EndAffiliateRegistration(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' If the call has not finished yet, EndInvoke waits for it. Calling End straight after
            ' Begin therefore behaves like the blocking form.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This uses the same Boolean conversion as the blocking form, so both forms give the
            ' same answer for the same reply.
            Return CType(results(0),Boolean)
        End Function

        ''' <summary>
        ''' Starts the call with no userState. Use the other overload when the call must be
        ''' cancelled or told apart from other pending calls.
        ''' </summary>
        Public Overloads Sub AffiliateRegistrationAsync(ByVal AffiliateInfo As AffiliateRegistrationType)
            ' Every short Async overload in this class forwards Nothing as userState. Calls
            ' started this way all carry the same state and cannot be singled out later by
            ' CancelAsync or by a handler.
            Me.AffiliateRegistrationAsync(AffiliateInfo, Nothing)
        End Sub

        ''' <summary>
        ''' The delegate is created once and kept. If two threads start calls at the same moment,
        ''' each stores an equivalent delegate, and either one works.
        ''' </summary>
        Public Overloads Sub AffiliateRegistrationAsync(ByVal AffiliateInfo As AffiliateRegistrationType, ByVal userState As Object)
            If (Me.AffiliateRegistrationOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance, so a pending call keeps the proxy
                ' object reachable until its callback has run.
                Me.AffiliateRegistrationOperationCompleted = AddressOf Me.OnAffiliateRegistrationOperationCompleted
            End If
            ' InvokeAsync returns at once. Several calls may be pending at the same time, and
            ' handlers can tell them apart only by userState.
            Me.InvokeAsync("AffiliateRegistration", New Object() {AffiliateInfo}, Me.AffiliateRegistrationOperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Called with the InvokeCompletedEventArgs that the base builds. When no handler is
        ''' attached, the event args are never built and the outcome, including any error, is
        ''' dropped. Failures reach handlers in invokeArgs.Error instead of being thrown.
        ''' </summary>
        Private Sub OnAffiliateRegistrationOperationCompleted(ByVal arg As Object)
            ' AffiliateRegistrationCompletedEvent is the hidden backing field that Visual Basic
            ' creates for the event. It stays Nothing until a handler is added.
            If (Not (Me.AffiliateRegistrationCompletedEvent) Is Nothing) Then
                ' The cast relies on the base passing InvokeCompletedEventArgs, which InvokeAsync
                ' does. Any other object would throw InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' InvokeAsync posts this callback through the synchronization context that was
                ' current when the call started. Calls started on the Windows Forms UI thread
                ' therefore raise this event on that thread.
                RaiseEvent AffiliateRegistrationCompleted(Me, New AffiliateRegistrationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The reply is an AffiliateType array. IsNullable False means array items carry no nil
        ''' markers. If results(0) is Nothing, the cast returns Nothing, so callers should allow for
        ''' Nothing as well as an empty array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAffiliateLinks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAffiliateLinks() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> AffiliateType()
            ' New Object(-1) {} has an upper bound of -1, so it is a zero-length argument array.
            ' This matches the method's empty parameter list.
            Dim results() As Object = Me.Invoke("GetAffiliateLinks", New Object(-1) {})
            ' The conversion accepts only an AffiliateType array or Nothing in results(0). An
            ' object of any other type would raise InvalidCastException instead of returning.
            Return CType(results(0),AffiliateType())
        End Function

        Public Function BeginGetAffiliateLinks(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Even with no parameters, an empty argument array must still be passed so the base
            ' matches it against the empty parameter list.
            Return Me.BeginInvoke("GetAffiliateLinks", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetAffiliateLinks(ByVal asyncResult As System.IAsyncResult) As AffiliateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The server's fault, if any, is thrown from EndInvoke on the line above as
            ' SoapException, before this conversion runs.
            Return CType(results(0),AffiliateType())
        End Function

        Public Overloads Sub GetAffiliateLinksAsync()
            ' With Nothing as userState, handlers of GetAffiliateLinksCompleted cannot tell calls
            ' started through this overload apart from one another.
            Me.GetAffiliateLinksAsync(Nothing)
        End Sub

        Public Overloads Sub GetAffiliateLinksAsync(ByVal userState As Object)
            If (Me.GetAffiliateLinksOperationCompleted Is Nothing) Then
                Me.GetAffiliateLinksOperationCompleted = AddressOf Me.OnGetAffiliateLinksOperationCompleted
            End If
            ' The stored callback is what routes the finished call to
            ' OnGetAffiliateLinksOperationCompleted. Without it, the completion event would never
            ' be raised.
            Me.InvokeAsync("GetAffiliateLinks", New Object(-1) {}, Me.GetAffiliateLinksOperationCompleted, userState)
        End Sub

        Private Sub OnGetAffiliateLinksOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAffiliateLinksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four parts of invokeArgs go to the event args constructor in the same order
                ' as for every other operation: results, error, cancelled flag and user state.
                RaiseEvent GetAffiliateLinksCompleted(Me, New GetAffiliateLinksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CampaignId, eBayUserName and LogData travel in that order as child elements of the
        ''' wrapper. Each LogData item becomes one element with no nil markers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LogImpressionsAndClicks", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogImpressionsAndClicks(ByVal CampaignId As Integer, ByVal eBayUserName As String, <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ByVal LogData() As AdvertLogDataType) As Boolean
            ' CampaignId is boxed into the Object array. Putting a value of the wrong type in a
            ' slot fails when the request is serialized, not at compile time.
            Dim results() As Object = Me.Invoke("LogImpressionsAndClicks", New Object() {CampaignId, eBayUserName, LogData})
            ' A missing result reads as False, the same as a reply saying the log was not
            ' accepted.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginLogImpressionsAndClicks(ByVal CampaignId As Integer, ByVal eBayUserName As String, ByVal LogData() As AdvertLogDataType, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three values are boxed in the same order as in the blocking form, CampaignId
            ' first. The outcome is read later with EndLogImpressionsAndClicks on this same
            ' instance.
            Return Me.BeginInvoke("LogImpressionsAndClicks", New Object() {CampaignId, eBayUserName, LogData}, callback, asyncState)
        End Function

        Public Function EndLogImpressionsAndClicks(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A missing result and a reply of False both come out as False here, just as in the
            ' blocking form.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub LogImpressionsAndClicksAsync(ByVal CampaignId As Integer, ByVal eBayUserName As String, ByVal LogData() As AdvertLogDataType)
            ' A call started here carries Nothing as its state, so it cannot be told apart from
            ' other stateless calls when cancelling or when reading results.
            Me.LogImpressionsAndClicksAsync(CampaignId, eBayUserName, LogData, Nothing)
        End Sub

        ''' <summary>
        ''' Log calls started here finish in the background. If nothing handles
        ''' LogImpressionsAndClicksCompleted, a failed log goes unnoticed.
        ''' </summary>
        Public Overloads Sub LogImpressionsAndClicksAsync(ByVal CampaignId As Integer, ByVal eBayUserName As String, ByVal LogData() As AdvertLogDataType, ByVal userState As Object)
            If (Me.LogImpressionsAndClicksOperationCompleted Is Nothing) Then
                Me.LogImpressionsAndClicksOperationCompleted = AddressOf Me.OnLogImpressionsAndClicksOperationCompleted
            End If
            ' LogData goes into the argument array as the same array reference the caller passed.
            ' A fresh Object array is built for each call.
            Me.InvokeAsync("LogImpressionsAndClicks", New Object() {CampaignId, eBayUserName, LogData}, Me.LogImpressionsAndClicksOperationCompleted, userState)
        End Sub

        Private Sub OnLogImpressionsAndClicksOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogImpressionsAndClicksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event arrives on the thread whose synchronization context was current when
                ' LogImpressionsAndClicksAsync ran. A caller with no such context gets it on a
                ' thread-pool thread.
                RaiseEvent LogImpressionsAndClicksCompleted(Me, New LogImpressionsAndClicksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Pictures is sent as a list of string elements, and their order is kept on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LogPicturesForListing", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogPicturesForListing(ByVal ListingId As String, ByVal Pictures() As String) As Boolean
            ' ListingId is a String here, as it is in LogListedItem and LogListedItemFull.
            Dim results() As Object = Me.Invoke("LogPicturesForListing", New Object() {ListingId, Pictures})
            ' A Nothing in results(0) converts to False, the same value a refused log would give.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginLogPicturesForListing(ByVal ListingId As String, ByVal Pictures() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Pictures is boxed as one object holding the whole array. The argument array
            ' therefore has two entries, not one per picture.
            Return Me.BeginInvoke("LogPicturesForListing", New Object() {ListingId, Pictures}, callback, asyncState)
        End Function

        Public Function EndLogPicturesForListing(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As in the blocking form, False here can mean either a False reply or no result at
            ' all.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub LogPicturesForListingAsync(ByVal ListingId As String, ByVal Pictures() As String)
            ' Passing Nothing as state leaves handlers no way to match a completion to its
            ' listing. The overload with userState can carry ListingId itself for that purpose.
            Me.LogPicturesForListingAsync(ListingId, Pictures, Nothing)
        End Sub

        Public Overloads Sub LogPicturesForListingAsync(ByVal ListingId As String, ByVal Pictures() As String, ByVal userState As Object)
            If (Me.LogPicturesForListingOperationCompleted Is Nothing) Then
                Me.LogPicturesForListingOperationCompleted = AddressOf Me.OnLogPicturesForListingOperationCompleted
            End If
            ' ListingId and Pictures keep the blocking form's order in the array, which the
            ' request description built from LogPicturesForListing expects.
            Me.InvokeAsync("LogPicturesForListing", New Object() {ListingId, Pictures}, Me.LogPicturesForListingOperationCompleted, userState)
        End Sub

        Private Sub OnLogPicturesForListingOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogPicturesForListingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that throws stops the handlers attached after it, because RaiseEvent
                ' calls them one by one.
                RaiseEvent LogPicturesForListingCompleted(Me, New LogPicturesForListingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The reply is an AdvertType array selected by SiteId and eBayUserName, sent in that
        ''' order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAdvertCampaign", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAdvertCampaign(ByVal SiteId As Integer, ByVal eBayUserName As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> AdvertType()
            ' SiteId is an Integer. Swapping it with eBayUserName in the array would fail
            ' serialization rather than send wrong values.
            Dim results() As Object = Me.Invoke("GetAdvertCampaign", New Object() {SiteId, eBayUserName})
            ' The deserialized array reaches the caller as it is. Nothing here filters, sorts or
            ' copies the campaigns.
            Return CType(results(0),AdvertType())
        End Function

        Public Function BeginGetAdvertCampaign(ByVal SiteId As Integer, ByVal eBayUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' SiteId stays first and the user-name argument second, matching the blocking form's
            ' parameter order.
            Return Me.BeginInvoke("GetAdvertCampaign", New Object() {SiteId, eBayUserName}, callback, asyncState)
        End Function

        Public Function EndGetAdvertCampaign(ByVal asyncResult As System.IAsyncResult) As AdvertType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in the first result slot reaches the caller as Nothing, not as an empty
            ' array.
            Return CType(results(0),AdvertType())
        End Function

        Public Overloads Sub GetAdvertCampaignAsync(ByVal SiteId As Integer, ByVal eBayUserName As String)
            ' This forwards Nothing as the state. Two campaign lookups for different sites started
            ' this way cannot be told apart in the completion event.
            Me.GetAdvertCampaignAsync(SiteId, eBayUserName, Nothing)
        End Sub

        Public Overloads Sub GetAdvertCampaignAsync(ByVal SiteId As Integer, ByVal eBayUserName As String, ByVal userState As Object)
            If (Me.GetAdvertCampaignOperationCompleted Is Nothing) Then
                Me.GetAdvertCampaignOperationCompleted = AddressOf Me.OnGetAdvertCampaignOperationCompleted
            End If
            ' SiteId is boxed afresh for each call, and no argument array is shared between calls.
            Me.InvokeAsync("GetAdvertCampaign", New Object() {SiteId, eBayUserName}, Me.GetAdvertCampaignOperationCompleted, userState)
        End Sub

        Private Sub OnGetAdvertCampaignOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAdvertCampaignCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers see the AdvertType array only through the event args. If
                ' invokeArgs.Error is set, the call did not produce a normal reply.
                RaiseEvent GetAdvertCampaignCompleted(Me, New GetAdvertCampaignCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply array may be Nothing as well as empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCharityDomains", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCharityDomains() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CharityDomainType()
            Dim results() As Object = Me.Invoke("GetCharityDomains", New Object(-1) {})
            ' Callers that loop over the result need a Nothing check first, because For Each over
            ' a Nothing array throws NullReferenceException.
            Return CType(results(0),CharityDomainType())
        End Function

        Public Function BeginGetCharityDomains(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke accepts a Nothing callback. The caller can then wait by calling
            ' EndGetCharityDomains, which blocks until the reply is in.
            Return Me.BeginInvoke("GetCharityDomains", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetCharityDomains(ByVal asyncResult As System.IAsyncResult) As CharityDomainType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form, so the same Nothing check applies to
            ' callers of the Begin/End pair.
            Return CType(results(0),CharityDomainType())
        End Function

        Public Overloads Sub GetCharityDomainsAsync()
            ' The short overload sends Nothing as the state, so a handler cannot link the result
            ' to the code that started the call.
            Me.GetCharityDomainsAsync(Nothing)
        End Sub

        Public Overloads Sub GetCharityDomainsAsync(ByVal userState As Object)
            If (Me.GetCharityDomainsOperationCompleted Is Nothing) Then
                Me.GetCharityDomainsOperationCompleted = AddressOf Me.OnGetCharityDomainsOperationCompleted
            End If
            ' The delegate passed here is created once on the first call and then reused for every
            ' later GetCharityDomainsAsync call.
            Me.InvokeAsync("GetCharityDomains", New Object(-1) {}, Me.GetCharityDomainsOperationCompleted, userState)
        End Sub

        Private Sub OnGetCharityDomainsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCharityDomainsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires on the thread that started the call when that thread had a
                ' synchronization context. A Windows Forms handler can then update controls
                ' directly.
                RaiseEvent GetCharityDomainsCompleted(Me, New GetCharityDomainsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. Like GetCharityDomains, the reply array may be Nothing as well as
        ''' empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCharityRegions", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCharityRegions() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CharityRegionType()
            Dim results() As Object = Me.Invoke("GetCharityRegions", New Object(-1) {})
            ' No caching happens in this class. Each call sends a fresh request and builds a fresh
            ' array.
            Return CType(results(0),CharityRegionType())
        End Function

        Public Function BeginGetCharityRegions(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The empty argument array matches the empty parameter list of GetCharityRegions,
            ' whose attributes describe the request.
            Return Me.BeginInvoke("GetCharityRegions", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetCharityRegions(ByVal asyncResult As System.IAsyncResult) As CharityRegionType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A SOAP fault or a transport error from this call is thrown by EndInvoke on the line
            ' above, not by BeginGetCharityRegions.
            Return CType(results(0),CharityRegionType())
        End Function

        Public Overloads Sub GetCharityRegionsAsync()
            ' With Nothing as state, several region lookups pending at once all look alike to the
            ' handlers.
            Me.GetCharityRegionsAsync(Nothing)
        End Sub

        Public Overloads Sub GetCharityRegionsAsync(ByVal userState As Object)
            If (Me.GetCharityRegionsOperationCompleted Is Nothing) Then
                Me.GetCharityRegionsOperationCompleted = AddressOf Me.OnGetCharityRegionsOperationCompleted
            End If
            ' This returns at once. The reply comes back later through the stored callback and
            ' OnGetCharityRegionsOperationCompleted.
            Me.InvokeAsync("GetCharityRegions", New Object(-1) {}, Me.GetCharityRegionsOperationCompleted, userState)
        End Sub

        Private Sub OnGetCharityRegionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCharityRegionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached, the result of this call is discarded without being
                ' read.
                RaiseEvent GetCharityRegionsCompleted(Me, New GetCharityRegionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a single string, or Nothing when results(0) is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVideoFilename", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVideoFilename(ByVal eBayUserName As String) As String
            Dim results() As Object = Me.Invoke("GetVideoFilename", New Object() {eBayUserName})
            ' The String conversion is a plain reference conversion, so the text comes back
            ' exactly as deserialized, with no trimming or checking.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetVideoFilename(ByVal eBayUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The user-name argument is the only element in the request body, as in the blocking
            ' form.
            Return Me.BeginInvoke("GetVideoFilename", New Object() {eBayUserName}, callback, asyncState)
        End Function

        Public Function EndGetVideoFilename(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) stays Nothing after the String conversion, so callers should
            ' test for it before using the name.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetVideoFilenameAsync(ByVal eBayUserName As String)
            ' This passes Nothing as the state, so the matching overload below cannot give
            ' handlers anything to identify the call.
            Me.GetVideoFilenameAsync(eBayUserName, Nothing)
        End Sub

        Public Overloads Sub GetVideoFilenameAsync(ByVal eBayUserName As String, ByVal userState As Object)
            If (Me.GetVideoFilenameOperationCompleted Is Nothing) Then
                Me.GetVideoFilenameOperationCompleted = AddressOf Me.OnGetVideoFilenameOperationCompleted
            End If
            ' The argument array is rebuilt on each call, so the user name read here is the one
            ' passed in, not one left over from an earlier call.
            Me.InvokeAsync("GetVideoFilename", New Object() {eBayUserName}, Me.GetVideoFilenameOperationCompleted, userState)
        End Sub

        Private Sub OnGetVideoFilenameOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVideoFilenameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args carry invokeArgs.Results, the same object array the blocking form
                ' reads its first slot from.
                RaiseEvent GetVideoFilenameCompleted(Me, New GetVideoFilenameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The wire operation name starts with a lower-case letter. The name string, the SOAP
        ''' action and the method name must all keep that exact spelling.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/testcreatedir", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function testcreatedir(ByVal eBayUserName As String) As String
            ' The name string matches the method name, including its case, so Invoke can find it.
            Dim results() As Object = Me.Invoke("testcreatedir", New Object() {eBayUserName})
            ' The reply string is returned unchanged, and Nothing stays Nothing.
            Return CType(results(0),String)
        End Function

        Public Function Begintestcreatedir(ByVal eBayUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begintestcreatedir and Endtestcreatedir keep the lower-case name too. The operation
            ' name string inside must read testcreatedir for the base to find the request
            ' description.
            Return Me.BeginInvoke("testcreatedir", New Object() {eBayUserName}, callback, asyncState)
        End Function

        Public Function Endtestcreatedir(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults raised by the server for this call surface from EndInvoke as SoapException.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub testcreatedirAsync(ByVal eBayUserName As String)
            Me.testcreatedirAsync(eBayUserName, Nothing)
        End Sub

        Public Overloads Sub testcreatedirAsync(ByVal eBayUserName As String, ByVal userState As Object)
            If (Me.testcreatedirOperationCompleted Is Nothing) Then
                ' The completion method OntestcreatedirOperationCompleted keeps the same
                ' lower-case spelling as the field it is stored in.
                Me.testcreatedirOperationCompleted = AddressOf Me.OntestcreatedirOperationCompleted
            End If
            Me.InvokeAsync("testcreatedir", New Object() {eBayUserName}, Me.testcreatedirOperationCompleted, userState)
        End Sub

        Private Sub OntestcreatedirOperationCompleted(ByVal arg As Object)
            If (Not (Me.testcreatedirCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' testcreatedirCompletedEvent is the hidden backing field for the lower-case
                ' event, and its name follows the event name exactly.
                RaiseEvent testcreatedirCompleted(Me, New testcreatedirCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same argument shape as GetVideoFilename: one string in, one string back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetImageFilename", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetImageFilename(ByVal eBayUserName As String) As String
            Dim results() As Object = Me.Invoke("GetImageFilename", New Object() {eBayUserName})
            ' The result is returned without changes. An unreadable reply would have thrown inside
            ' Invoke instead of reaching this line.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetImageFilename(ByVal eBayUserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This takes the same single string as GetVideoFilename, but names its own operation,
            ' so the two requests go to different SOAP actions.
            Return Me.BeginInvoke("GetImageFilename", New Object() {eBayUserName}, callback, asyncState)
        End Function

        Public Function EndGetImageFilename(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If the call has not finished, EndInvoke waits for it before the conversion runs.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetImageFilenameAsync(ByVal eBayUserName As String)
            ' This passes Nothing as the state. A handler receiving two image-filename results
            ' from this overload cannot match each one to its request.
            Me.GetImageFilenameAsync(eBayUserName, Nothing)
        End Sub

        Public Overloads Sub GetImageFilenameAsync(ByVal eBayUserName As String, ByVal userState As Object)
            If (Me.GetImageFilenameOperationCompleted Is Nothing) Then
                Me.GetImageFilenameOperationCompleted = AddressOf Me.OnGetImageFilenameOperationCompleted
            End If
            ' A new Object array is made per call, holding the user-name argument as its only
            ' entry.
            Me.InvokeAsync("GetImageFilename", New Object() {eBayUserName}, Me.GetImageFilenameOperationCompleted, userState)
        End Sub

        Private Sub OnGetImageFilenameOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetImageFilenameCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the error from invokeArgs. A handler should check it before
                ' reading the string result.
                RaiseEvent GetImageFilenameCompleted(Me, New GetImageFilenameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The whole file travels as one base64 element, so the request body is about four thirds
        ''' of the file size. A 3 MB video becomes about 4 MB of text, held in memory while the
        ''' request is built. The element takes the parameter name PicImage, so that name must stay
        ''' as it stands even for video.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadVideo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadVideo(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal PicImage() As Byte, ByVal RemoteFilename As String) As String
            ' A large upload can run past the client Timeout, which the base sets to 100 seconds
            ' unless changed. It then throws WebException here.
            Dim results() As Object = Me.Invoke("UploadVideo", New Object() {PicImage, RemoteFilename})
            ' The server's reply string is passed back unchanged. Nothing in this class checks it
            ' against RemoteFilename.
            Return CType(results(0),String)
        End Function

        Public Function BeginUploadVideo(ByVal PicImage() As Byte, ByVal RemoteFilename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The byte array goes into the argument array as it is. Encoding it to base64 is done
            ' by the base while it writes the request.
            Return Me.BeginInvoke("UploadVideo", New Object() {PicImage, RemoteFilename}, callback, asyncState)
        End Function

        Public Function EndUploadVideo(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As with the blocking form, a timeout or fault for the upload is thrown from
            ' EndInvoke on the line above.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UploadVideoAsync(ByVal PicImage() As Byte, ByVal RemoteFilename As String)
            ' With Nothing as state, a second upload started before the first ends cannot be
            ' matched to its own completion.
            Me.UploadVideoAsync(PicImage, RemoteFilename, Nothing)
        End Sub

        ''' <summary>
        ''' For big files this form keeps the calling thread free. The event still fires on the
        ''' thread that started the call.
        ''' </summary>
        Public Overloads Sub UploadVideoAsync(ByVal PicImage() As Byte, ByVal RemoteFilename As String, ByVal userState As Object)
            If (Me.UploadVideoOperationCompleted Is Nothing) Then
                Me.UploadVideoOperationCompleted = AddressOf Me.OnUploadVideoOperationCompleted
            End If
            ' The argument array holds a reference to the caller's byte array, not a copy of it.
            Me.InvokeAsync("UploadVideo", New Object() {PicImage, RemoteFilename}, Me.UploadVideoOperationCompleted, userState)
        End Sub

        Private Sub OnUploadVideoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadVideoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The completion event fires once per upload, whether it succeeded, failed or was
                ' cancelled. The Error and Cancelled values show which.
                RaiseEvent UploadVideoCompleted(Me, New UploadVideoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The image is sent base64-encoded in one element, so request size grows by about a third.
        ''' For example, 600 KB becomes about 800 KB. RemoteFilename follows it as the second
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadImage", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadImage(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal PicImage() As Byte, ByVal RemoteFilename As String) As String
            ' The order PicImage then RemoteFilename must match the parameter list. The reply
            ' string is passed through unchanged.
            Dim results() As Object = Me.Invoke("UploadImage", New Object() {PicImage, RemoteFilename})
            ' A Nothing in results(0) stays Nothing after this conversion, so callers should check
            ' the reply before using it.
            Return CType(results(0),String)
        End Function

        Public Function BeginUploadImage(ByVal PicImage() As Byte, ByVal RemoteFilename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' PicImage and RemoteFilename keep the blocking form's order. A two-string swap is
            ' impossible here, because the first slot must hold a Byte array.
            Return Me.BeginInvoke("UploadImage", New Object() {PicImage, RemoteFilename}, callback, asyncState)
        End Function

        Public Function EndUploadImage(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' EndInvoke returns only after the whole request has been sent and the reply read,
            ' which can take a while for a large image.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UploadImageAsync(ByVal PicImage() As Byte, ByVal RemoteFilename As String)
            ' This forwards Nothing as the state, so concurrent image uploads through this
            ' overload cannot be told apart in UploadImageCompleted.
            Me.UploadImageAsync(PicImage, RemoteFilename, Nothing)
        End Sub

        Public Overloads Sub UploadImageAsync(ByVal PicImage() As Byte, ByVal RemoteFilename As String, ByVal userState As Object)
            If (Me.UploadImageOperationCompleted Is Nothing) Then
                Me.UploadImageOperationCompleted = AddressOf Me.OnUploadImageOperationCompleted
            End If
            ' The delegate stored above is reused for every image upload started on this instance.
            Me.InvokeAsync("UploadImage", New Object() {PicImage, RemoteFilename}, Me.UploadImageOperationCompleted, userState)
        End Sub

        Private Sub OnUploadImageOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadImageCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The user state given to UploadImageAsync comes back unchanged in the event args,
                ' so it can name the file that finished.
                RaiseEvent UploadImageCompleted(Me, New UploadImageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a single string, or Nothing when results(0) is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetVideoHTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVideoHTML() As String
            Dim results() As Object = Me.Invoke("GetVideoHTML", New Object(-1) {})
            ' The HTML string is returned as received, and Nothing stays Nothing.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetVideoHTML(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' With no arguments, only the callback and asyncState travel to BeginInvoke, together
            ' with the empty argument array.
            Return Me.BeginInvoke("GetVideoHTML", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetVideoHTML(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Calling this with an IAsyncResult from another operation's Begin method gives the
            ' other operation's results, which the String conversion may reject with
            ' InvalidCastException.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetVideoHTMLAsync()
            Me.GetVideoHTMLAsync(Nothing)
        End Sub

        Public Overloads Sub GetVideoHTMLAsync(ByVal userState As Object)
            If (Me.GetVideoHTMLOperationCompleted Is Nothing) Then
                Me.GetVideoHTMLOperationCompleted = AddressOf Me.OnGetVideoHTMLOperationCompleted
            End If
            ' This returns immediately. The HTML arrives later through GetVideoHTMLCompleted on
            ' the caller's synchronization context.
            Me.InvokeAsync("GetVideoHTML", New Object(-1) {}, Me.GetVideoHTMLOperationCompleted, userState)
        End Sub

        Private Sub OnGetVideoHTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVideoHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If a handler throws here, the exception leaves this method on the thread that
                ' raised the event.
                RaiseEvent GetVideoHTMLCompleted(Me, New GetVideoHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Five arguments go in this order: UserId, SiteId, UserName, eMailAddress, EULAVersion.
        ''' The four strings can be swapped in the array without any error, which would send values
        ''' under the wrong element names. Only SiteId's type is checked at serialization.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RegUser", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegUser(ByVal UserId As String, ByVal SiteId As Integer, ByVal UserName As String, ByVal eMailAddress As String, ByVal EULAVersion As String) As Boolean
            ' SiteId is the only value type among the five, and it is boxed into its slot.
            Dim results() As Object = Me.Invoke("RegUser", New Object() {UserId, SiteId, UserName, eMailAddress, EULAVersion})
            ' A missing result reads as False, the same as a rejected registration.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginRegUser(ByVal UserId As String, ByVal SiteId As Integer, ByVal UserName As String, ByVal eMailAddress As String, ByVal EULAVersion As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The five values keep the blocking form's order. The same risk of swapping the four
            ' strings applies here and in RegUserAsync.
            Return Me.BeginInvoke("RegUser", New Object() {UserId, SiteId, UserName, eMailAddress, EULAVersion}, callback, asyncState)
        End Function

        Public Function EndRegUser(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' False can mean a rejected registration or a missing result, just as in the blocking
            ' form.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub RegUserAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal UserName As String, ByVal eMailAddress As String, ByVal EULAVersion As String)
            ' This passes Nothing as the state. A handler then cannot tell which user the result
            ' belongs to.
            Me.RegUserAsync(UserId, SiteId, UserName, eMailAddress, EULAVersion, Nothing)
        End Sub

        Public Overloads Sub RegUserAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal UserName As String, ByVal eMailAddress As String, ByVal EULAVersion As String, ByVal userState As Object)
            If (Me.RegUserOperationCompleted Is Nothing) Then
                Me.RegUserOperationCompleted = AddressOf Me.OnRegUserOperationCompleted
            End If
            ' A new argument array is built for each registration, so nothing from one call leaks
            ' into the next.
            Me.InvokeAsync("RegUser", New Object() {UserId, SiteId, UserName, eMailAddress, EULAVersion}, Me.RegUserOperationCompleted, userState)
        End Sub

        Private Sub OnRegUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.RegUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers must check the error in the event args before trusting a False result,
                ' since a failed call and a refused one both yield False.
                RaiseEvent RegUserCompleted(Me, New RegUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetMyIPAddress", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMyIPAddress() As String
            Dim results() As Object = Me.Invoke("GetMyIPAddress", New Object(-1) {})
            ' The string is returned exactly as received. This class does not parse it as an
            ' address.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetMyIPAddress(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This sends an empty request body under its own SOAP action, as the blocking form
            ' does.
            Return Me.BeginInvoke("GetMyIPAddress", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetMyIPAddress(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) stays Nothing, so callers should check before parsing the
            ' string.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetMyIPAddressAsync()
            ' With Nothing as state, repeated lookups pending at once look the same to handlers.
            Me.GetMyIPAddressAsync(Nothing)
        End Sub

        Public Overloads Sub GetMyIPAddressAsync(ByVal userState As Object)
            If (Me.GetMyIPAddressOperationCompleted Is Nothing) Then
                Me.GetMyIPAddressOperationCompleted = AddressOf Me.OnGetMyIPAddressOperationCompleted
            End If
            ' The stored delegate routes the reply to OnGetMyIPAddressOperationCompleted, which
            ' raises the event only if someone is listening.
            Me.InvokeAsync("GetMyIPAddress", New Object(-1) {}, Me.GetMyIPAddressOperationCompleted, userState)
        End Sub

        Private Sub OnGetMyIPAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMyIPAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The string result is reachable only through the event args built here.
                RaiseEvent GetMyIPAddressCompleted(Me, New GetMyIPAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' UserId, SiteId and ListingId go in that order. ListingId is a String, not a number.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LogListedItem", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogListedItem(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String) As Boolean
            Dim results() As Object = Me.Invoke("LogListedItem", New Object() {UserId, SiteId, ListingId})
            ' A Nothing result and a False reply both return False.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginLogListedItem(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' UserId, SiteId and ListingId keep the blocking form's order. UserId and ListingId
            ' are both strings, so swapping them raises no error.
            Return Me.BeginInvoke("LogListedItem", New Object() {UserId, SiteId, ListingId}, callback, asyncState)
        End Function

        Public Function EndLogListedItem(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form, so False has the same two meanings here.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub LogListedItemAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String)
            ' This forwards Nothing as the state. The completion event cannot say which listing
            ' was logged.
            Me.LogListedItemAsync(UserId, SiteId, ListingId, Nothing)
        End Sub

        Public Overloads Sub LogListedItemAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String, ByVal userState As Object)
            If (Me.LogListedItemOperationCompleted Is Nothing) Then
                Me.LogListedItemOperationCompleted = AddressOf Me.OnLogListedItemOperationCompleted
            End If
            ' SiteId is boxed into the middle slot, between the two strings.
            Me.InvokeAsync("LogListedItem", New Object() {UserId, SiteId, ListingId}, Me.LogListedItemOperationCompleted, userState)
        End Sub

        Private Sub OnLogListedItemOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogListedItemCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that needs the listing id should pass it as userState through the
                ' longer overload, since the event args hold only what invokeArgs carries.
                RaiseEvent LogListedItemCompleted(Me, New LogListedItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Six arguments go in the order UserId, SiteId, ListingId, ItemTitle, Cat1, Cat2. Five of
        ''' them are strings, so a slip in the array order would not fail anywhere and would send
        ''' values under the wrong element names.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/LogListedItemFull", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LogListedItemFull(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String, ByVal ItemTitle As String, ByVal Cat1 As String, ByVal Cat2 As String) As Boolean
            Dim results() As Object = Me.Invoke("LogListedItemFull", New Object() {UserId, SiteId, ListingId, ItemTitle, Cat1, Cat2})
            ' False can come from a refused log or from a missing result.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginLogListedItemFull(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String, ByVal ItemTitle As String, ByVal Cat1 As String, ByVal Cat2 As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' These are the six values of the blocking form in the same order. Cat1 and Cat2 are
            ' both strings and could be swapped without any error.
            Return Me.BeginInvoke("LogListedItemFull", New Object() {UserId, SiteId, ListingId, ItemTitle, Cat1, Cat2}, callback, asyncState)
        End Function

        Public Function EndLogListedItemFull(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults and transport errors for this call are thrown from EndInvoke above, not from
            ' BeginLogListedItemFull.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub LogListedItemFullAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String, ByVal ItemTitle As String, ByVal Cat1 As String, ByVal Cat2 As String)
            ' Passing Nothing as the state leaves handlers unable to match a completion to its
            ' listing.
            Me.LogListedItemFullAsync(UserId, SiteId, ListingId, ItemTitle, Cat1, Cat2, Nothing)
        End Sub

        Public Overloads Sub LogListedItemFullAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal ListingId As String, ByVal ItemTitle As String, ByVal Cat1 As String, ByVal Cat2 As String, ByVal userState As Object)
            If (Me.LogListedItemFullOperationCompleted Is Nothing) Then
                Me.LogListedItemFullOperationCompleted = AddressOf Me.OnLogListedItemFullOperationCompleted
            End If
            ' A new seven-part call is built each time, with the six values in the array and the
            ' state passed separately.
            Me.InvokeAsync("LogListedItemFull", New Object() {UserId, SiteId, ListingId, ItemTitle, Cat1, Cat2}, Me.LogListedItemFullOperationCompleted, userState)
        End Sub

        Private Sub OnLogListedItemFullOperationCompleted(ByVal arg As Object)
            If (Not (Me.LogListedItemFullCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the logging outcome only here. A call started without handlers
                ' attached reports nothing.
                RaiseEvent LogListedItemFullCompleted(Me, New LogListedItemFullCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a single UpdateType, or Nothing when results(0) is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUpdate", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUpdate(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String) As UpdateType
            Dim results() As Object = Me.Invoke("CheckUpdate", New Object() {UserId, SiteId, emailAddress})
            ' This takes the same three values as the first three of CheckUpdateNew, but sends
            ' them under the CheckUpdate SOAP action.
            Return CType(results(0),UpdateType)
        End Function

        Public Function BeginCheckUpdate(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' UserId, SiteId and emailAddress keep the blocking form's order. UserId and
            ' emailAddress are both strings, so a swap raises no error.
            Return Me.BeginInvoke("CheckUpdate", New Object() {UserId, SiteId, emailAddress}, callback, asyncState)
        End Function

        Public Function EndCheckUpdate(ByVal asyncResult As System.IAsyncResult) As UpdateType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The conversion matches the blocking form, so both forms hand back the same
            ' UpdateType for the same reply.
            Return CType(results(0),UpdateType)
        End Function

        Public Overloads Sub CheckUpdateAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String)
            ' With Nothing as the state, two update checks pending together cannot be told apart
            ' by their handlers.
            Me.CheckUpdateAsync(UserId, SiteId, emailAddress, Nothing)
        End Sub

        Public Overloads Sub CheckUpdateAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String, ByVal userState As Object)
            If (Me.CheckUpdateOperationCompleted Is Nothing) Then
                Me.CheckUpdateOperationCompleted = AddressOf Me.OnCheckUpdateOperationCompleted
            End If
            ' The argument array is rebuilt for each call, with SiteId boxed in the middle slot.
            Me.InvokeAsync("CheckUpdate", New Object() {UserId, SiteId, emailAddress}, Me.CheckUpdateOperationCompleted, userState)
        End Sub

        Private Sub OnCheckUpdateOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckUpdateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The update result is reachable only through the event args built from
                ' invokeArgs.Results.
                RaiseEvent CheckUpdateCompleted(Me, New CheckUpdateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This is a separate operation from CheckUpdate, with its own SOAP action and an extra
        ''' Integer version argument in fourth place. Neither method stands in for the other.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CheckUpdateNew", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUpdateNew(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String, ByVal version As Integer) As UpdateType
            ' version must stay last in the array, after emailAddress, to match the parameter
            ' list.
            Dim results() As Object = Me.Invoke("CheckUpdateNew", New Object() {UserId, SiteId, emailAddress, version})
            ' The reply is converted exactly as in CheckUpdate. Only the request differs between
            ' the two operations.
            Return CType(results(0),UpdateType)
        End Function

        Public Function BeginCheckUpdateNew(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String, ByVal version As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The four values keep the blocking form's order, with version last. SiteId and
            ' version are both Integer, so swapping them raises no error.
            Return Me.BeginInvoke("CheckUpdateNew", New Object() {UserId, SiteId, emailAddress, version}, callback, asyncState)
        End Function

        Public Function EndCheckUpdateNew(ByVal asyncResult As System.IAsyncResult) As UpdateType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults from CheckUpdateNew are thrown from EndInvoke above, before this conversion.
            Return CType(results(0),UpdateType)
        End Function

        Public Overloads Sub CheckUpdateNewAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String, ByVal version As Integer)
            ' This passes Nothing as the state. The version that was asked about cannot be
            ' recovered from the event.
            Me.CheckUpdateNewAsync(UserId, SiteId, emailAddress, version, Nothing)
        End Sub

        Public Overloads Sub CheckUpdateNewAsync(ByVal UserId As String, ByVal SiteId As Integer, ByVal emailAddress As String, ByVal version As Integer, ByVal userState As Object)
            If (Me.CheckUpdateNewOperationCompleted Is Nothing) Then
                Me.CheckUpdateNewOperationCompleted = AddressOf Me.OnCheckUpdateNewOperationCompleted
            End If
            ' Both Integer values are boxed into their slots, and the array is built fresh for
            ' each call.
            Me.InvokeAsync("CheckUpdateNew", New Object() {UserId, SiteId, emailAddress, version}, Me.CheckUpdateNewOperationCompleted, userState)
        End Sub

        Private Sub OnCheckUpdateNewOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckUpdateNewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler can pass the version through userState, using the longer overload, if
                ' it needs the version when the result arrives.
                RaiseEvent CheckUpdateNewCompleted(Me, New CheckUpdateNewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' LangId is the only argument. The reply is an eMailTemplateType array that may be Nothing
        ''' as well as empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GeteMailTemplates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GeteMailTemplates(ByVal LangId As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> eMailTemplateType()
            Dim results() As Object = Me.Invoke("GeteMailTemplates", New Object() {LangId})
            ' LangId is boxed as the only argument. The array that comes back goes to the caller
            ' without filtering or sorting.
            Return CType(results(0),eMailTemplateType())
        End Function

        Public Function BeginGeteMailTemplates(ByVal LangId As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This uses the same single Integer as the blocking form and the same SOAP action.
            Return Me.BeginInvoke("GeteMailTemplates", New Object() {LangId}, callback, asyncState)
        End Function

        Public Function EndGeteMailTemplates(ByVal asyncResult As System.IAsyncResult) As eMailTemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) reaches the caller as Nothing, so a For Each over the result
            ' needs a Nothing check first.
            Return CType(results(0),eMailTemplateType())
        End Function

        Public Overloads Sub GeteMailTemplatesAsync(ByVal LangId As Integer)
            ' This forwards Nothing as the state. Handlers cannot tell which LangId a template
            ' list belongs to.
            Me.GeteMailTemplatesAsync(LangId, Nothing)
        End Sub

        Public Overloads Sub GeteMailTemplatesAsync(ByVal LangId As Integer, ByVal userState As Object)
            If (Me.GeteMailTemplatesOperationCompleted Is Nothing) Then
                Me.GeteMailTemplatesOperationCompleted = AddressOf Me.OnGeteMailTemplatesOperationCompleted
            End If
            ' Passing LangId as userState, through this overload, lets the handler know which
            ' language the result is for.
            Me.InvokeAsync("GeteMailTemplates", New Object() {LangId}, Me.GeteMailTemplatesOperationCompleted, userState)
        End Sub

        Private Sub OnGeteMailTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GeteMailTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached, the fetched templates are dropped unread.
                RaiseEvent GeteMailTemplatesCompleted(Me, New GeteMailTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply array may be Nothing as well as empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetShipPackageServiceMapping", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetShipPackageServiceMapping() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ShipPackageServiceMappingType()
            Dim results() As Object = Me.Invoke("GetShipPackageServiceMapping", New Object(-1) {})
            ' The conversion accepts only a ShipPackageServiceMappingType array or Nothing.
            ' Anything else throws InvalidCastException.
            Return CType(results(0),ShipPackageServiceMappingType())
        End Function

        Public Function BeginGetShipPackageServiceMapping(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' An empty argument array must still be passed so BeginInvoke matches the empty
            ' parameter list.
            Return Me.BeginInvoke("GetShipPackageServiceMapping", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetShipPackageServiceMapping(ByVal asyncResult As System.IAsyncResult) As ShipPackageServiceMappingType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The same conversion as the blocking form, so callers of either form handle the same
            ' Nothing case.
            Return CType(results(0),ShipPackageServiceMappingType())
        End Function

        Public Overloads Sub GetShipPackageServiceMappingAsync()
            ' With Nothing as state, every mapping request started here looks the same to
            ' handlers.
            Me.GetShipPackageServiceMappingAsync(Nothing)
        End Sub

        Public Overloads Sub GetShipPackageServiceMappingAsync(ByVal userState As Object)
            If (Me.GetShipPackageServiceMappingOperationCompleted Is Nothing) Then
                Me.GetShipPackageServiceMappingOperationCompleted = AddressOf Me.OnGetShipPackageServiceMappingOperationCompleted
            End If
            ' The stored delegate is reused for each later call. Only the first call creates it.
            Me.InvokeAsync("GetShipPackageServiceMapping", New Object(-1) {}, Me.GetShipPackageServiceMappingOperationCompleted, userState)
        End Sub

        Private Sub OnGetShipPackageServiceMappingOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetShipPackageServiceMappingCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires on the starting thread's synchronization context, or on a
                ' thread-pool thread if there was none.
                RaiseEvent GetShipPackageServiceMappingCompleted(Me, New GetShipPackageServiceMappingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a ShipPackagesType array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetShipPackages", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetShipPackages() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ShipPackagesType()
            Dim results() As Object = Me.Invoke("GetShipPackages", New Object(-1) {})
            ' The array is returned as deserialized, and each call makes a new request with no
            ' cache in between.
            Return CType(results(0),ShipPackagesType())
        End Function

        Public Function BeginGetShipPackages(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The empty array and the operation name are all this request needs. The SOAP action
            ' comes from the blocking method's attributes.
            Return Me.BeginInvoke("GetShipPackages", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetShipPackages(ByVal asyncResult As System.IAsyncResult) As ShipPackagesType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If this is called before the reply is in, it waits for the call to finish.
            Return CType(results(0),ShipPackagesType())
        End Function

        Public Overloads Sub GetShipPackagesAsync()
            ' Passes Nothing as the state for this package list request.
            Me.GetShipPackagesAsync(Nothing)
        End Sub

        Public Overloads Sub GetShipPackagesAsync(ByVal userState As Object)
            If (Me.GetShipPackagesOperationCompleted Is Nothing) Then
                Me.GetShipPackagesOperationCompleted = AddressOf Me.OnGetShipPackagesOperationCompleted
            End If
            ' This returns immediately. The package list arrives through GetShipPackagesCompleted.
            Me.InvokeAsync("GetShipPackages", New Object(-1) {}, Me.GetShipPackagesOperationCompleted, userState)
        End Sub

        Private Sub OnGetShipPackagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetShipPackagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that throws stops the handlers attached after it.
                RaiseEvent GetShipPackagesCompleted(Me, New GetShipPackagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a ShipToLocationsType array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetShipToLocations", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetShipToLocations() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> ShipToLocationsType()
            Dim results() As Object = Me.Invoke("GetShipToLocations", New Object(-1) {})
            ' Callers should check for Nothing before looping over the locations, since For Each
            ' over Nothing throws.
            Return CType(results(0),ShipToLocationsType())
        End Function

        Public Function BeginGetShipToLocations(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke also accepts a Nothing callback. The caller then collects the result
            ' with EndGetShipToLocations.
            Return Me.BeginInvoke("GetShipToLocations", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetShipToLocations(ByVal asyncResult As System.IAsyncResult) As ShipToLocationsType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Transport errors for this call surface here as WebException, thrown by EndInvoke.
            Return CType(results(0),ShipToLocationsType())
        End Function

        Public Overloads Sub GetShipToLocationsAsync()
            ' With Nothing as state, two pending location lookups cannot be told apart.
            Me.GetShipToLocationsAsync(Nothing)
        End Sub

        Public Overloads Sub GetShipToLocationsAsync(ByVal userState As Object)
            If (Me.GetShipToLocationsOperationCompleted Is Nothing) Then
                Me.GetShipToLocationsOperationCompleted = AddressOf Me.OnGetShipToLocationsOperationCompleted
            End If
            ' The delegate stored above sends the reply on to
            ' OnGetShipToLocationsOperationCompleted.
            Me.InvokeAsync("GetShipToLocations", New Object(-1) {}, Me.GetShipToLocationsOperationCompleted, userState)
        End Sub

        Private Sub OnGetShipToLocationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetShipToLocationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The location array reaches handlers only through these event args.
                RaiseEvent GetShipToLocationsCompleted(Me, New GetShipToLocationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The HTML arrives as a single string, unchanged by this class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTrackerHTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTrackerHTML() As String
            Dim results() As Object = Me.Invoke("GetTrackerHTML", New Object(-1) {})
            ' A Nothing in results(0) stays Nothing after the String conversion, so callers should
            ' test for it before inserting the HTML anywhere.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetTrackerHTML(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This sends an empty request under the GetTrackerHTML action, as the blocking form
            ' does.
            Return Me.BeginInvoke("GetTrackerHTML", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetTrackerHTML(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The HTML text is returned unchanged, just as in the blocking form.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetTrackerHTMLAsync()
            ' This forwards Nothing as the state.
            Me.GetTrackerHTMLAsync(Nothing)
        End Sub

        Public Overloads Sub GetTrackerHTMLAsync(ByVal userState As Object)
            If (Me.GetTrackerHTMLOperationCompleted Is Nothing) Then
                Me.GetTrackerHTMLOperationCompleted = AddressOf Me.OnGetTrackerHTMLOperationCompleted
            End If
            ' This returns at once. The HTML arrives later through GetTrackerHTMLCompleted.
            Me.InvokeAsync("GetTrackerHTML", New Object(-1) {}, Me.GetTrackerHTMLOperationCompleted, userState)
        End Sub

        Private Sub OnGetTrackerHTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTrackerHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the call started on the Windows Forms UI thread, handlers run on that thread
                ' and can place the HTML in a control without marshalling.
                RaiseEvent GetTrackerHTMLCompleted(Me, New GetTrackerHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The HTML arrives as a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetGalleryViewHTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGalleryViewHTML() As String
            Dim results() As Object = Me.Invoke("GetGalleryViewHTML", New Object(-1) {})
            ' The string comes back unchanged, and a Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetGalleryViewHTML(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This differs from BeginGetGalleryView24HTML only in the operation name string, which
            ' selects the SOAP action.
            Return Me.BeginInvoke("GetGalleryViewHTML", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetGalleryViewHTML(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults from the server surface from EndInvoke above as SoapException.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetGalleryViewHTMLAsync()
            ' This passes Nothing as the state.
            Me.GetGalleryViewHTMLAsync(Nothing)
        End Sub

        Public Overloads Sub GetGalleryViewHTMLAsync(ByVal userState As Object)
            If (Me.GetGalleryViewHTMLOperationCompleted Is Nothing) Then
                Me.GetGalleryViewHTMLOperationCompleted = AddressOf Me.OnGetGalleryViewHTMLOperationCompleted
            End If
            ' The delegate stored above is created on the first call and reused afterwards.
            Me.InvokeAsync("GetGalleryViewHTML", New Object(-1) {}, Me.GetGalleryViewHTMLOperationCompleted, userState)
        End Sub

        Private Sub OnGetGalleryViewHTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGalleryViewHTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached, the HTML fetched by the call is discarded.
                RaiseEvent GetGalleryViewHTMLCompleted(Me, New GetGalleryViewHTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' A separate operation from GetGalleryViewHTML, with its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetGalleryView24HTML", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetGalleryView24HTML() As String
            Dim results() As Object = Me.Invoke("GetGalleryView24HTML", New Object(-1) {})
            ' The string is returned as received. The only thing that separates this call from
            ' GetGalleryViewHTML is the operation name.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetGalleryView24HTML(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name string here must stay GetGalleryView24HTML, or the request is
            ' sent with the other gallery operation's description.
            Return Me.BeginInvoke("GetGalleryView24HTML", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetGalleryView24HTML(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetGalleryView24HTMLAsync()
            ' This forwards Nothing as the state. Results from this overload cannot be told apart
            ' from the plain gallery call's, except by which event fires.
            Me.GetGalleryView24HTMLAsync(Nothing)
        End Sub

        Public Overloads Sub GetGalleryView24HTMLAsync(ByVal userState As Object)
            If (Me.GetGalleryView24HTMLOperationCompleted Is Nothing) Then
                Me.GetGalleryView24HTMLOperationCompleted = AddressOf Me.OnGetGalleryView24HTMLOperationCompleted
            End If
            ' The empty argument array matches the empty parameter list.
            Me.InvokeAsync("GetGalleryView24HTML", New Object(-1) {}, Me.GetGalleryView24HTMLOperationCompleted, userState)
        End Sub

        Private Sub OnGetGalleryView24HTMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetGalleryView24HTMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the usual four parts of invokeArgs.
                RaiseEvent GetGalleryView24HTMLCompleted(Me, New GetGalleryView24HTMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' LastUpdate is sent as a plain string, and this class does not check its format.
        ''' FullDetails goes as an XML boolean and UserName as a string, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllTemplates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllTemplates(ByVal LastUpdate As String, ByVal FullDetails As Boolean, ByVal UserName As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> TemplateType()
            ' Changing the order of LastUpdate, FullDetails and UserName in the array puts the
            ' Boolean in a string slot, and serialization fails.
            Dim results() As Object = Me.Invoke("GetAllTemplates", New Object() {LastUpdate, FullDetails, UserName})
            ' The array comes back without filtering, even when FullDetails is False.
            Return CType(results(0),TemplateType())
        End Function

        Public Function BeginGetAllTemplates(ByVal LastUpdate As String, ByVal FullDetails As Boolean, ByVal UserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three values keep the blocking form's order. Two of them are strings, so
            ' swapping LastUpdate and UserName raises no error.
            Return Me.BeginInvoke("GetAllTemplates", New Object() {LastUpdate, FullDetails, UserName}, callback, asyncState)
        End Function

        Public Function EndGetAllTemplates(ByVal asyncResult As System.IAsyncResult) As TemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) reaches the caller as Nothing rather than as an empty array.
            Return CType(results(0),TemplateType())
        End Function

        Public Overloads Sub GetAllTemplatesAsync(ByVal LastUpdate As String, ByVal FullDetails As Boolean, ByVal UserName As String)
            ' This passes Nothing as the state. A handler cannot tell which LastUpdate value a
            ' template list was requested with.
            Me.GetAllTemplatesAsync(LastUpdate, FullDetails, UserName, Nothing)
        End Sub

        Public Overloads Sub GetAllTemplatesAsync(ByVal LastUpdate As String, ByVal FullDetails As Boolean, ByVal UserName As String, ByVal userState As Object)
            If (Me.GetAllTemplatesOperationCompleted Is Nothing) Then
                Me.GetAllTemplatesOperationCompleted = AddressOf Me.OnGetAllTemplatesOperationCompleted
            End If
            ' FullDetails is boxed as a Boolean and written to the request as the text true or
            ' false.
            Me.InvokeAsync("GetAllTemplates", New Object() {LastUpdate, FullDetails, UserName}, Me.GetAllTemplatesOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The template array reaches handlers only through these event args.
                RaiseEvent GetAllTemplatesCompleted(Me, New GetAllTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Returns a single TotalsType rather than an array. It is Nothing when results(0) is
        ''' Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetNumDownloads", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNumDownloads() As TotalsType
            Dim results() As Object = Me.Invoke("GetNumDownloads", New Object(-1) {})
            ' The conversion accepts only a TotalsType or Nothing. Any other object in results(0)
            ' throws InvalidCastException.
            Return CType(results(0),TotalsType)
        End Function

        Public Function BeginGetNumDownloads(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request has no arguments, only the operation name and the empty array.
            Return Me.BeginInvoke("GetNumDownloads", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetNumDownloads(ByVal asyncResult As System.IAsyncResult) As TotalsType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If called before the reply arrives, this waits for it.
            Return CType(results(0),TotalsType)
        End Function

        Public Overloads Sub GetNumDownloadsAsync()
            ' This forwards Nothing as the state.
            Me.GetNumDownloadsAsync(Nothing)
        End Sub

        Public Overloads Sub GetNumDownloadsAsync(ByVal userState As Object)
            If (Me.GetNumDownloadsOperationCompleted Is Nothing) Then
                Me.GetNumDownloadsOperationCompleted = AddressOf Me.OnGetNumDownloadsOperationCompleted
            End If
            ' This returns immediately. The totals arrive through GetNumDownloadsCompleted.
            Me.InvokeAsync("GetNumDownloads", New Object(-1) {}, Me.GetNumDownloadsOperationCompleted, userState)
        End Sub

        Private Sub OnGetNumDownloadsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNumDownloadsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that throws prevents later handlers from running.
                RaiseEvent GetNumDownloadsCompleted(Me, New GetNumDownloadsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' TemplateList is an array of Long, sent as one element per id in array order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTemplatesFromList", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTemplatesFromList(ByVal TemplateList() As Long) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> TemplateType()
            Dim results() As Object = Me.Invoke("GetTemplatesFromList", New Object() {TemplateList})
            ' TemplateList is boxed as one object, so the argument array has a single entry
            ' however many ids it holds.
            Return CType(results(0),TemplateType())
        End Function

        Public Function BeginGetTemplatesFromList(ByVal TemplateList() As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The argument array holds a reference to the caller's TemplateList, not a copy of it.
            Return Me.BeginInvoke("GetTemplatesFromList", New Object() {TemplateList}, callback, asyncState)
        End Function

        Public Function EndGetTemplatesFromList(ByVal asyncResult As System.IAsyncResult) As TemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Callers should check the result for Nothing before looping over it.
            Return CType(results(0),TemplateType())
        End Function

        Public Overloads Sub GetTemplatesFromListAsync(ByVal TemplateList() As Long)
            ' Passing Nothing as state leaves handlers unable to tell which id list a reply
            ' answers.
            Me.GetTemplatesFromListAsync(TemplateList, Nothing)
        End Sub

        Public Overloads Sub GetTemplatesFromListAsync(ByVal TemplateList() As Long, ByVal userState As Object)
            If (Me.GetTemplatesFromListOperationCompleted Is Nothing) Then
                Me.GetTemplatesFromListOperationCompleted = AddressOf Me.OnGetTemplatesFromListOperationCompleted
            End If
            ' A fresh Object array wraps the id list on each call.
            Me.InvokeAsync("GetTemplatesFromList", New Object() {TemplateList}, Me.GetTemplatesFromListOperationCompleted, userState)
        End Sub

        Private Sub OnGetTemplatesFromListOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTemplatesFromListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A caller that passes TemplateList as userState, through this overload, can
                ' compare the reply with the ids it asked for.
                RaiseEvent GetTemplatesFromListCompleted(Me, New GetTemplatesFromListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' NumToReturn goes as an Integer. This class sets no limit on it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetLatestTemplates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLatestTemplates(ByVal NumToReturn As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> TemplateType()
            Dim results() As Object = Me.Invoke("GetLatestTemplates", New Object() {NumToReturn})
            ' The array is returned as deserialized. This class does not check that its length
            ' matches NumToReturn.
            Return CType(results(0),TemplateType())
        End Function

        Public Function BeginGetLatestTemplates(ByVal NumToReturn As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The count is boxed as the single argument, as in the blocking form.
            Return Me.BeginInvoke("GetLatestTemplates", New Object() {NumToReturn}, callback, asyncState)
        End Function

        Public Function EndGetLatestTemplates(ByVal asyncResult As System.IAsyncResult) As TemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) reaches the caller as Nothing.
            Return CType(results(0),TemplateType())
        End Function

        Public Overloads Sub GetLatestTemplatesAsync(ByVal NumToReturn As Integer)
            ' This forwards Nothing as the state.
            Me.GetLatestTemplatesAsync(NumToReturn, Nothing)
        End Sub

        Public Overloads Sub GetLatestTemplatesAsync(ByVal NumToReturn As Integer, ByVal userState As Object)
            If (Me.GetLatestTemplatesOperationCompleted Is Nothing) Then
                Me.GetLatestTemplatesOperationCompleted = AddressOf Me.OnGetLatestTemplatesOperationCompleted
            End If
            ' NumToReturn is sent as given. A zero or negative count is not caught here.
            Me.InvokeAsync("GetLatestTemplates", New Object() {NumToReturn}, Me.GetLatestTemplatesOperationCompleted, userState)
        End Sub

        Private Sub OnGetLatestTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLatestTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args hold whatever the server returned, whatever its size.
                RaiseEvent GetLatestTemplatesCompleted(Me, New GetLatestTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as GetLatestTemplates: an Integer count in, a TemplateType array out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetHighestRatingTemplates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetHighestRatingTemplates(ByVal NumToReturn As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> TemplateType()
            Dim results() As Object = Me.Invoke("GetHighestRatingTemplates", New Object() {NumToReturn})
            ' The array length is not checked against NumToReturn before the array is returned.
            Return CType(results(0),TemplateType())
        End Function

        Public Function BeginGetHighestRatingTemplates(ByVal NumToReturn As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This differs from BeginGetLatestTemplates only in the operation name string.
            Return Me.BeginInvoke("GetHighestRatingTemplates", New Object() {NumToReturn}, callback, asyncState)
        End Function

        Public Function EndGetHighestRatingTemplates(ByVal asyncResult As System.IAsyncResult) As TemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The server's fault, if any, is thrown by EndInvoke on the line above.
            Return CType(results(0),TemplateType())
        End Function

        Public Overloads Sub GetHighestRatingTemplatesAsync(ByVal NumToReturn As Integer)
            ' This passes Nothing as the state.
            Me.GetHighestRatingTemplatesAsync(NumToReturn, Nothing)
        End Sub

        Public Overloads Sub GetHighestRatingTemplatesAsync(ByVal NumToReturn As Integer, ByVal userState As Object)
            If (Me.GetHighestRatingTemplatesOperationCompleted Is Nothing) Then
                Me.GetHighestRatingTemplatesOperationCompleted = AddressOf Me.OnGetHighestRatingTemplatesOperationCompleted
            End If
            ' The delegate stored above is reused for every later call of this operation.
            Me.InvokeAsync("GetHighestRatingTemplates", New Object() {NumToReturn}, Me.GetHighestRatingTemplatesOperationCompleted, userState)
        End Sub

        Private Sub OnGetHighestRatingTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetHighestRatingTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached, the fetched templates are dropped unread.
                RaiseEvent GetHighestRatingTemplatesCompleted(Me, New GetHighestRatingTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same shape as GetLatestTemplates, under its own SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetPopularTemplates", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetPopularTemplates(ByVal NumToReturn As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> TemplateType()
            Dim results() As Object = Me.Invoke("GetPopularTemplates", New Object() {NumToReturn})
            ' The result is handed back as deserialized, with no check against the count asked
            ' for.
            Return CType(results(0),TemplateType())
        End Function

        Public Function BeginGetPopularTemplates(ByVal NumToReturn As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name string must stay GetPopularTemplates so the base picks this
            ' operation's SOAP action.
            Return Me.BeginInvoke("GetPopularTemplates", New Object() {NumToReturn}, callback, asyncState)
        End Function

        Public Function EndGetPopularTemplates(ByVal asyncResult As System.IAsyncResult) As TemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If this is called before the call finishes, it waits for it.
            Return CType(results(0),TemplateType())
        End Function

        Public Overloads Sub GetPopularTemplatesAsync(ByVal NumToReturn As Integer)
            ' This forwards Nothing as the state. Results from several pending calls look alike.
            Me.GetPopularTemplatesAsync(NumToReturn, Nothing)
        End Sub

        Public Overloads Sub GetPopularTemplatesAsync(ByVal NumToReturn As Integer, ByVal userState As Object)
            If (Me.GetPopularTemplatesOperationCompleted Is Nothing) Then
                Me.GetPopularTemplatesOperationCompleted = AddressOf Me.OnGetPopularTemplatesOperationCompleted
            End If
            ' NumToReturn is boxed into a new single-entry array on each call.
            Me.InvokeAsync("GetPopularTemplates", New Object() {NumToReturn}, Me.GetPopularTemplatesOperationCompleted, userState)
        End Sub

        Private Sub OnGetPopularTemplatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetPopularTemplatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event carries the reply along with the error and cancelled flag.
                RaiseEvent GetPopularTemplatesCompleted(Me, New GetPopularTemplatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' CatId is a Long, unlike the Integer SiteId used elsewhere. An Integer passed here widens
        ''' without loss.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTemplatesForCategory", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTemplatesForCategory(ByVal CatId As Long) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> TemplateType()
            Dim results() As Object = Me.Invoke("GetTemplatesForCategory", New Object() {CatId})
            ' CatId is boxed as a Long, and the matching element in the request carries a 64-bit
            ' integer.
            Return CType(results(0),TemplateType())
        End Function

        Public Function BeginGetTemplatesForCategory(ByVal CatId As Long, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' An Integer passed as CatId is widened to Long before it is boxed. For example, 42
            ' becomes 42L.
            Return Me.BeginInvoke("GetTemplatesForCategory", New Object() {CatId}, callback, asyncState)
        End Function

        Public Function EndGetTemplatesForCategory(ByVal asyncResult As System.IAsyncResult) As TemplateType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) reaches the caller as Nothing, so a For Each over the result
            ' needs a check first.
            Return CType(results(0),TemplateType())
        End Function

        Public Overloads Sub GetTemplatesForCategoryAsync(ByVal CatId As Long)
            ' This passes Nothing as the state. The category asked about cannot be read back from
            ' the event.
            Me.GetTemplatesForCategoryAsync(CatId, Nothing)
        End Sub

        Public Overloads Sub GetTemplatesForCategoryAsync(ByVal CatId As Long, ByVal userState As Object)
            If (Me.GetTemplatesForCategoryOperationCompleted Is Nothing) Then
                Me.GetTemplatesForCategoryOperationCompleted = AddressOf Me.OnGetTemplatesForCategoryOperationCompleted
            End If
            ' A caller can pass CatId as userState, through this overload, to know which category
            ' a reply is for.
            Me.InvokeAsync("GetTemplatesForCategory", New Object() {CatId}, Me.GetTemplatesForCategoryOperationCompleted, userState)
        End Sub

        Private Sub OnGetTemplatesForCategoryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTemplatesForCategoryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The template array reaches handlers only through these event args.
                RaiseEvent GetTemplatesForCategoryCompleted(Me, New GetTemplatesForCategoryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/TestCategories", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TestCategories() As String
            Dim results() As Object = Me.Invoke("TestCategories", New Object(-1) {})
            ' The string comes back unchanged, and a Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function

        Public Function BeginTestCategories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This sends an empty request under the TestCategories action.
            Return Me.BeginInvoke("TestCategories", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndTestCategories(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub TestCategoriesAsync()
            ' This forwards Nothing as the state.
            Me.TestCategoriesAsync(Nothing)
        End Sub

        Public Overloads Sub TestCategoriesAsync(ByVal userState As Object)
            If (Me.TestCategoriesOperationCompleted Is Nothing) Then
                Me.TestCategoriesOperationCompleted = AddressOf Me.OnTestCategoriesOperationCompleted
            End If
            ' This returns immediately. The string arrives through TestCategoriesCompleted.
            Me.InvokeAsync("TestCategories", New Object(-1) {}, Me.TestCategoriesOperationCompleted, userState)
        End Sub

        Private Sub OnTestCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.TestCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached, the reply is discarded.
                RaiseEvent TestCategoriesCompleted(Me, New TestCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a CategoryType array that may be Nothing as well as
        ''' empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetListOfCategories", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetListOfCategories() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> CategoryType()
            Dim results() As Object = Me.Invoke("GetListOfCategories", New Object(-1) {})
            ' The array is returned without filtering, and each call makes a new request.
            Return CType(results(0),CategoryType())
        End Function

        Public Function BeginGetListOfCategories(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The empty argument array matches the empty parameter list of GetListOfCategories.
            Return Me.BeginInvoke("GetListOfCategories", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetListOfCategories(ByVal asyncResult As System.IAsyncResult) As CategoryType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults and transport errors for this call are thrown by EndInvoke above.
            Return CType(results(0),CategoryType())
        End Function

        Public Overloads Sub GetListOfCategoriesAsync()
            ' This passes Nothing as the state.
            Me.GetListOfCategoriesAsync(Nothing)
        End Sub

        Public Overloads Sub GetListOfCategoriesAsync(ByVal userState As Object)
            If (Me.GetListOfCategoriesOperationCompleted Is Nothing) Then
                Me.GetListOfCategoriesOperationCompleted = AddressOf Me.OnGetListOfCategoriesOperationCompleted
            End If
            ' The delegate stored above routes the reply to
            ' OnGetListOfCategoriesOperationCompleted.
            Me.InvokeAsync("GetListOfCategories", New Object(-1) {}, Me.GetListOfCategoriesOperationCompleted, userState)
        End Sub

        Private Sub OnGetListOfCategoriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetListOfCategoriesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run on the starting thread's synchronization context when one was
                ' current.
                RaiseEvent GetListOfCategoriesCompleted(Me, New GetListOfCategoriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' UserName is the only argument. The reply is a SplashTrackerType array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetSplashTrackerStats", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSplashTrackerStats(ByVal UserName As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> SplashTrackerType()
            Dim results() As Object = Me.Invoke("GetSplashTrackerStats", New Object() {UserName})
            ' The array comes back as deserialized, and a Nothing reply stays Nothing.
            Return CType(results(0),SplashTrackerType())
        End Function

        Public Function BeginGetSplashTrackerStats(ByVal UserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The user name is boxed as the single argument, as in the blocking form.
            Return Me.BeginInvoke("GetSplashTrackerStats", New Object() {UserName}, callback, asyncState)
        End Function

        Public Function EndGetSplashTrackerStats(ByVal asyncResult As System.IAsyncResult) As SplashTrackerType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form, so the same Nothing check applies.
            Return CType(results(0),SplashTrackerType())
        End Function

        Public Overloads Sub GetSplashTrackerStatsAsync(ByVal UserName As String)
            ' This forwards Nothing as the state. The user that a stats reply belongs to cannot be
            ' read from the event.
            Me.GetSplashTrackerStatsAsync(UserName, Nothing)
        End Sub

        Public Overloads Sub GetSplashTrackerStatsAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.GetSplashTrackerStatsOperationCompleted Is Nothing) Then
                Me.GetSplashTrackerStatsOperationCompleted = AddressOf Me.OnGetSplashTrackerStatsOperationCompleted
            End If
            ' Passing UserName as userState, through this overload, lets handlers tell which user
            ' a reply is for.
            Me.InvokeAsync("GetSplashTrackerStats", New Object() {UserName}, Me.GetSplashTrackerStatsOperationCompleted, userState)
        End Sub

        Private Sub OnGetSplashTrackerStatsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSplashTrackerStatsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The SplashTrackerType array reaches handlers only through these event args.
                RaiseEvent GetSplashTrackerStatsCompleted(Me, New GetSplashTrackerStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' A separate operation from GetSplashTrackerStats with the same argument and reply types.
        ''' The two differ only in the SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllSplashTrackerStats", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllSplashTrackerStats(ByVal UserName As String) As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> SplashTrackerType()
            Dim results() As Object = Me.Invoke("GetAllSplashTrackerStats", New Object() {UserName})
            ' The conversion is the same as in GetSplashTrackerStats. Only the operation name
            ' differs.
            Return CType(results(0),SplashTrackerType())
        End Function

        Public Function BeginGetAllSplashTrackerStats(ByVal UserName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name string must stay GetAllSplashTrackerStats, or the request goes
            ' out under the other stats operation's action.
            Return Me.BeginInvoke("GetAllSplashTrackerStats", New Object() {UserName}, callback, asyncState)
        End Function

        Public Function EndGetAllSplashTrackerStats(ByVal asyncResult As System.IAsyncResult) As SplashTrackerType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If this is called before the reply arrives, it waits for the call to finish.
            Return CType(results(0),SplashTrackerType())
        End Function

        Public Overloads Sub GetAllSplashTrackerStatsAsync(ByVal UserName As String)
            ' This passes Nothing as the state.
            Me.GetAllSplashTrackerStatsAsync(UserName, Nothing)
        End Sub

        Public Overloads Sub GetAllSplashTrackerStatsAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.GetAllSplashTrackerStatsOperationCompleted Is Nothing) Then
                Me.GetAllSplashTrackerStatsOperationCompleted = AddressOf Me.OnGetAllSplashTrackerStatsOperationCompleted
            End If
            ' A new single-entry argument array is built for each call.
            Me.InvokeAsync("GetAllSplashTrackerStats", New Object() {UserName}, Me.GetAllSplashTrackerStatsOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllSplashTrackerStatsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllSplashTrackerStatsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If both stats operations are running, each reply raises only its own event.
                RaiseEvent GetAllSplashTrackerStatsCompleted(Me, New GetAllSplashTrackerStatsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The reply is base64 in the message and comes back as raw bytes. This class does not
        ''' unpack them. The whole payload is held in memory, and the bytes are about three quarters
        ''' the size of the base64 text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetIPtoCountryZip", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetIPtoCountryZip() As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            Dim results() As Object = Me.Invoke("GetIPtoCountryZip", New Object(-1) {})
            ' The decoded bytes are returned as they are. A Nothing reply stays Nothing.
            Return CType(results(0),Byte())
        End Function

        Public Function BeginGetIPtoCountryZip(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The empty argument array matches the empty parameter list of GetIPtoCountryZip.
            Return Me.BeginInvoke("GetIPtoCountryZip", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetIPtoCountryZip(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Base64 decoding has already happened inside the base by the time EndInvoke returns.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetIPtoCountryZipAsync()
            ' This forwards Nothing as the state.
            Me.GetIPtoCountryZipAsync(Nothing)
        End Sub

        Public Overloads Sub GetIPtoCountryZipAsync(ByVal userState As Object)
            If (Me.GetIPtoCountryZipOperationCompleted Is Nothing) Then
                Me.GetIPtoCountryZipOperationCompleted = AddressOf Me.OnGetIPtoCountryZipOperationCompleted
            End If
            ' This returns at once, while the large reply is read in the background.
            Me.InvokeAsync("GetIPtoCountryZip", New Object(-1) {}, Me.GetIPtoCountryZipOperationCompleted, userState)
        End Sub

        Private Sub OnGetIPtoCountryZipOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetIPtoCountryZipCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler that throws stops the handlers attached after it.
                RaiseEvent GetIPtoCountryZipCompleted(Me, New GetIPtoCountryZipCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is an IPtoCountryType array, built in full in memory
        ''' before it is returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetAllIPtoCountry", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllIPtoCountry() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> IPtoCountryType()
            Dim results() As Object = Me.Invoke("GetAllIPtoCountry", New Object(-1) {})
            ' A Nothing reply reaches the caller as Nothing, so callers should check it before
            ' looping over the array.
            Return CType(results(0),IPtoCountryType())
        End Function

        Public Function BeginGetAllIPtoCountry(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This sends an empty request under the GetAllIPtoCountry action.
            Return Me.BeginInvoke("GetAllIPtoCountry", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetAllIPtoCountry(ByVal asyncResult As System.IAsyncResult) As IPtoCountryType()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form.
            Return CType(results(0),IPtoCountryType())
        End Function

        Public Overloads Sub GetAllIPtoCountryAsync()
            ' This passes Nothing as the state.
            Me.GetAllIPtoCountryAsync(Nothing)
        End Sub

        Public Overloads Sub GetAllIPtoCountryAsync(ByVal userState As Object)
            If (Me.GetAllIPtoCountryOperationCompleted Is Nothing) Then
                Me.GetAllIPtoCountryOperationCompleted = AddressOf Me.OnGetAllIPtoCountryOperationCompleted
            End If
            ' The stored delegate is reused for every later call of this operation.
            Me.InvokeAsync("GetAllIPtoCountry", New Object(-1) {}, Me.GetAllIPtoCountryOperationCompleted, userState)
        End Sub

        Private Sub OnGetAllIPtoCountryOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAllIPtoCountryCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The whole array is deserialized before this event fires.
                RaiseEvent GetAllIPtoCountryCompleted(Me, New GetAllIPtoCountryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. A missing result reads as False.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UpdateSQL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UpdateSQL() As Boolean
            Dim results() As Object = Me.Invoke("UpdateSQL", New Object(-1) {})
            ' CType on a Nothing result gives False, which looks the same as a reply of False.
            Return CType(results(0),Boolean)
        End Function

        Public Function BeginUpdateSQL(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The request has no arguments, only the operation name and the empty array.
            Return Me.BeginInvoke("UpdateSQL", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndUpdateSQL(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' Faults thrown by the server surface from EndInvoke above as SoapException, not as a
            ' False result.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub UpdateSQLAsync()
            ' This forwards Nothing as the state.
            Me.UpdateSQLAsync(Nothing)
        End Sub

        Public Overloads Sub UpdateSQLAsync(ByVal userState As Object)
            If (Me.UpdateSQLOperationCompleted Is Nothing) Then
                Me.UpdateSQLOperationCompleted = AddressOf Me.OnUpdateSQLOperationCompleted
            End If
            ' This returns immediately. The Boolean arrives through UpdateSQLCompleted.
            Me.InvokeAsync("UpdateSQL", New Object(-1) {}, Me.UpdateSQLOperationCompleted, userState)
        End Sub

        Private Sub OnUpdateSQLOperationCompleted(ByVal arg As Object)
            If (Not (Me.UpdateSQLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers should check the error in the event args before reading the result,
                ' since a failed call and a False reply must be told apart.
                RaiseEvent UpdateSQLCompleted(Me, New UpdateSQLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' ConfigFilename, SiteId and CurrentVersion go in that order. The reply is decoded from
        ''' base64 into a byte array that may be Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetConfigFile", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetConfigFile(ByVal ConfigFilename As String, ByVal SiteId As Integer, ByVal CurrentVersion As Integer) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' CurrentVersion is an Integer. Putting it in the first slot in place of
            ' ConfigFilename fails at serialization.
            Dim results() As Object = Me.Invoke("GetConfigFile", New Object() {ConfigFilename, SiteId, CurrentVersion})
            ' The bytes are decoded from base64 before this line. For example, a 30,000-byte file
            ' travels as 40,000 characters of base64 text.
            Return CType(results(0),Byte())
        End Function

        Public Function BeginGetConfigFile(ByVal ConfigFilename As String, ByVal SiteId As Integer, ByVal CurrentVersion As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The three values keep the blocking form's order. SiteId and CurrentVersion are both
            ' Integer, so swapping those two raises no error.
            Return Me.BeginInvoke("GetConfigFile", New Object() {ConfigFilename, SiteId, CurrentVersion}, callback, asyncState)
        End Function

        Public Function EndGetConfigFile(ByVal asyncResult As System.IAsyncResult) As Byte()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' A Nothing in results(0) stays Nothing after the Byte array conversion.
            Return CType(results(0),Byte())
        End Function

        Public Overloads Sub GetConfigFileAsync(ByVal ConfigFilename As String, ByVal SiteId As Integer, ByVal CurrentVersion As Integer)
            ' Passing Nothing as the state leaves handlers unable to tell which file a reply
            ' holds.
            Me.GetConfigFileAsync(ConfigFilename, SiteId, CurrentVersion, Nothing)
        End Sub

        Public Overloads Sub GetConfigFileAsync(ByVal ConfigFilename As String, ByVal SiteId As Integer, ByVal CurrentVersion As Integer, ByVal userState As Object)
            If (Me.GetConfigFileOperationCompleted Is Nothing) Then
                Me.GetConfigFileOperationCompleted = AddressOf Me.OnGetConfigFileOperationCompleted
            End If
            ' Passing ConfigFilename as userState, through this overload, lets handlers know which
            ' file arrived.
            Me.InvokeAsync("GetConfigFile", New Object() {ConfigFilename, SiteId, CurrentVersion}, Me.GetConfigFileOperationCompleted, userState)
        End Sub

        Private Sub OnGetConfigFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetConfigFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The decoded byte array reaches handlers only through these event args.
                RaiseEvent GetConfigFileCompleted(Me, New GetConfigFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a single string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetTopLevelTest", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTopLevelTest() As String
            Dim results() As Object = Me.Invoke("GetTopLevelTest", New Object(-1) {})
            ' The string comes back unchanged, and Nothing stays Nothing.
            Return CType(results(0),String)
        End Function

        Public Function BeginGetTopLevelTest(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' This sends an empty request under the GetTopLevelTest action.
            Return Me.BeginInvoke("GetTopLevelTest", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetTopLevelTest(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' If this is called before the reply arrives, it waits for it.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetTopLevelTestAsync()
            ' This forwards Nothing as the state.
            Me.GetTopLevelTestAsync(Nothing)
        End Sub

        Public Overloads Sub GetTopLevelTestAsync(ByVal userState As Object)
            If (Me.GetTopLevelTestOperationCompleted Is Nothing) Then
                Me.GetTopLevelTestOperationCompleted = AddressOf Me.OnGetTopLevelTestOperationCompleted
            End If
            ' The delegate stored above routes the reply to OnGetTopLevelTestOperationCompleted.
            Me.InvokeAsync("GetTopLevelTest", New Object(-1) {}, Me.GetTopLevelTestOperationCompleted, userState)
        End Sub

        Private Sub OnGetTopLevelTestOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTopLevelTestCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' When no handler is attached, the reply is discarded unread.
                RaiseEvent GetTopLevelTestCompleted(Me, New GetTopLevelTestCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Takes no arguments. The reply is a single string, or Nothing when results(0) is Nothing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/GetCurrentSplashAdvert", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCurrentSplashAdvert() As String
            Dim results() As Object = Me.Invoke("GetCurrentSplashAdvert", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Function BeginGetCurrentSplashAdvert(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' The operation name string must stay GetCurrentSplashAdvert so the base uses this
            ' operation's SOAP action.
            Return Me.BeginInvoke("GetCurrentSplashAdvert", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndGetCurrentSplashAdvert(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' This conversion matches the blocking form, so a Nothing reply stays Nothing.
            Return CType(results(0),String)
        End Function

        Public Overloads Sub GetCurrentSplashAdvertAsync()
            ' This passes Nothing as the state.
            Me.GetCurrentSplashAdvertAsync(Nothing)
        End Sub

        Public Overloads Sub GetCurrentSplashAdvertAsync(ByVal userState As Object)
            If (Me.GetCurrentSplashAdvertOperationCompleted Is Nothing) Then
                Me.GetCurrentSplashAdvertOperationCompleted = AddressOf Me.OnGetCurrentSplashAdvertOperationCompleted
            End If
            ' This returns at once. The string arrives through GetCurrentSplashAdvertCompleted.
            Me.InvokeAsync("GetCurrentSplashAdvert", New Object(-1) {}, Me.GetCurrentSplashAdvertOperationCompleted, userState)
        End Sub

        Private Sub OnGetCurrentSplashAdvertOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetCurrentSplashAdvertCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' If the call was started on the UI thread, handlers run there and can update
                ' controls directly.
                RaiseEvent GetCurrentSplashAdvertCompleted(Me, New GetCurrentSplashAdvertCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The base CancelAsync is protected, and this makes it callable from outside. It matches
        ''' pending event-based calls by the userState they were started with.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Calls begun through the short Async overloads were started with Nothing as their
            ' state, so only Nothing can refer to them here.
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' This decides whether a URL counts as local for the credential rule in the constructor
        ''' and the Url setter. The host must be named localhost, in any letter case, and the port
        ''' must be 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False without being parsed, so an unset URL counts as non-local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' This returns before the Uri constructor runs, which would otherwise throw for a
                ' Nothing argument.
                Return false
            End If
            ' The Uri constructor throws UriFormatException for a relative or malformed URL. A bad
            ' URL in settings therefore fails the constructor at the local check. In the Url
            ' setter, the new value is parsed only when the current URL is local and the
            ' credential flag is still False; otherwise it is stored without being parsed.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold. A remote host on a high port, such as port 8080 on another
            ' machine, stays non-local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' For example, a URL on localhost port 8080 reaches here. A URL on localhost with
                ' no port gets the scheme default, 80 for http, and falls through to False.
                Return true
            End If
            ' Any other host name falls through to here, even one that names this machine, because
            ' the test compares host text and resolves nothing.
            Return false
        End Function
    End Class

End Namespace
