' Calls four operations of a SOAP registration service and carries the types they exchange.
' Registration, derived from SoapHttpClientProtocol, offers each operation three ways: a blocking
' method through Invoke, a Begin/End pair through BeginInvoke and EndInvoke, and an Async method
' through InvokeAsync. The Async method's private completion callback raises a public Completed
' event carrying a typed args object. Every path gets back an Object array and casts its first
' element to the declared return type. The shadowed Url and UseDefaultCredentials properties share
' one flag, so default credentials switched on for a local endpoint are switched off when the URL
' moves elsewhere.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace GardaTorWS
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RegistrationSoap", [Namespace]:="http://www.sellerhub.example/")>  _
    Partial Public Class Registration
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for GetAllUsersAsync. It stays Nothing until that method first runs
        ''' and is then reused for every later call. The three fields below follow the same rule for
        ''' their own operations.
        ''' </summary>
        Private GetAllUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckSubscriptionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckSubscriptionProOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddSubscriptionProTrialOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials through this class, or when the
        ''' starting URL is not local. While it stays False, the Url setter may turn default
        ''' credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' Me.Url goes through the shadowed setter below. MyBase.Url is still Nothing here, so
            ' IsLocalFileSystemWebService returns False inside that setter and the value is only
            ' stored.
            Me.Url = Global.DalriRa.My.MySettings.Default.DalriRa_GardaTorWS_Registration
            ' A URL whose host is localhost and whose port is 1024 or above, for example port
            ' 8080, takes this branch.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the line above. The shadowed UseDefaultCredentials setter has just
                ' set the flag to True, and resetting it to False marks the credentials as
                ' automatic so the Url setter may undo them later.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting URL counts as an explicit choice, so the Url setter never
                ' changes UseDefaultCredentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property rather than overriding it. This logic therefore runs
        ''' only when the object is used through a Registration reference; code holding a base-class
        ''' reference sets the URL without it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Turns default credentials off only when all three conditions hold: the current
                ' URL is local, the credentials were set automatically, and the new URL is not
                ' local. Moving from localhost port 8080 to a remote host clears them; moving from
                ' localhost port 8080 to localhost port 9090 leaves them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase so the flag is not set to True, as the shadowed setter
                    ' would do.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the test, because the test has to see the old
                ' URL in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Shadows rule as Url: only assignments made through a Registration reference record
        ''' the choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on, the Url setter leaves credentials alone whatever URLs follow.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetAllUsersCompleted As GetAllUsersCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckSubscriptionCompleted As CheckSubscriptionCompletedEventHandler
        
        '''<remarks/>
        Public Event CheckSubscriptionProCompleted As CheckSubscriptionProCompletedEventHandler
        
        '''<remarks/>
        Public Event AddSubscriptionProTrialCompleted As AddSubscriptionProTrialCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.sellerhub.example/GetAllUsers", RequestNamespace:="http://www.sellerhub.example/", ResponseNamespace:="http://www.sellerhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAllUsers() As <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)> UserDetailsType()
            ' New Object(-1) {} is a zero-length array because this operation takes no parameters.
            ' Invoke finds the operation's SOAP metadata by the method name passed in, so the
            ' string must match this method's own name.
            Dim results() As Object = Me.Invoke("GetAllUsers", New Object(-1) {})
            ' Reads only index 0 and casts it to an array of UserDetailsType.
            Return CType(results(0),UserDetailsType())
        End Function
        
        '''<remarks/>
        Public Function BeginGetAllUsers(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Starts the same request without blocking. The callback runs when it finishes, and
            ' the caller must pass the returned IAsyncResult to EndGetAllUsers.
            Return Me.BeginInvoke("GetAllUsers", New Object(-1) {}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndGetAllUsers(ByVal asyncResult As System.IAsyncResult) As UserDetailsType()
            ' EndInvoke waits if the call is still running and throws here if the request failed,
            ' so errors surface at this line, not at BeginGetAllUsers.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserDetailsType())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAllUsersAsync()
            ' Passes Nothing as userState, so the Completed event's UserState is Nothing.
            Me.GetAllUsersAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAllUsersAsync(ByVal userState As Object)
            ' Creates the delegate once and reuses it for every later call on this instance.
            If (Me.GetAllUsersOperationCompleted Is Nothing) Then
                Me.GetAllUsersOperationCompleted = AddressOf Me.OnGetAllUsersOperationCompleted
            End If
            ' InvokeAsync returns at once. When the request ends, it calls the cached callback
            ' with an InvokeCompletedEventArgs holding the results, error, cancellation flag and
            ' userState.
            Me.InvokeAsync("GetAllUsers", New Object(-1) {}, Me.GetAllUsersOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the library's generic completion arguments into the typed
        ''' GetAllUsersCompletedEventArgs and raises the public event.
        ''' </summary>
        Private Sub OnGetAllUsersOperationCompleted(ByVal arg As Object)
            ' GetAllUsersCompletedEvent is the backing field VB creates for the
            ' GetAllUsersCompleted event. It is Nothing when no handler is attached, and the
            ' results are then dropped.
            If (Not (Me.GetAllUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the raw Results array on uncast; the cast happens only when a handler
                ' reads Result, after any error has been rethrown.
                RaiseEvent GetAllUsersCompleted(Me, New GetAllUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.sellerhub.example/CheckSubscription", RequestNamespace:="http://www.sellerhub.example/", ResponseNamespace:="http://www.sellerhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSubscription(ByVal UserName As String, ByVal ProductName As String) As Integer
            ' The array lists the arguments in the same order as this method's parameters, and
            ' Invoke pairs them by position when building the request.
            Dim results() As Object = Me.Invoke("CheckSubscription", New Object() {UserName, ProductName})
            ' The response value arrives boxed; CType unboxes it to Integer.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckSubscription(ByVal UserName As String, ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Uses the same argument array as the blocking call; finish with EndCheckSubscription.
            Return Me.BeginInvoke("CheckSubscription", New Object() {UserName, ProductName}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckSubscription(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckSubscriptionAsync(ByVal UserName As String, ByVal ProductName As String)
            Me.CheckSubscriptionAsync(UserName, ProductName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckSubscriptionAsync(ByVal UserName As String, ByVal ProductName As String, ByVal userState As Object)
            If (Me.CheckSubscriptionOperationCompleted Is Nothing) Then
                Me.CheckSubscriptionOperationCompleted = AddressOf Me.OnCheckSubscriptionOperationCompleted
            End If
            ' userState is carried through unchanged and handed back as UserState on the
            ' completion event, which lets a caller tell overlapping calls apart.
            Me.InvokeAsync("CheckSubscription", New Object() {UserName, ProductName}, Me.CheckSubscriptionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckSubscriptionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckSubscriptionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion data in CheckSubscriptionCompletedEventArgs, whose
                ' Result unboxes index 0 to Integer.
                RaiseEvent CheckSubscriptionCompleted(Me, New CheckSubscriptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.sellerhub.example/CheckSubscriptionPro", RequestNamespace:="http://www.sellerhub.example/", ResponseNamespace:="http://www.sellerhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckSubscriptionPro(ByVal UserName As String, ByVal ProductName As String) As SubscriptionType
            ' Returns a SubscriptionType filled by the XML serializer from the response body.
            Dim results() As Object = Me.Invoke("CheckSubscriptionPro", New Object() {UserName, ProductName})
            Return CType(results(0),SubscriptionType)
        End Function
        
        '''<remarks/>
        Public Function BeginCheckSubscriptionPro(ByVal UserName As String, ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckSubscriptionPro", New Object() {UserName, ProductName}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndCheckSubscriptionPro(ByVal asyncResult As System.IAsyncResult) As SubscriptionType
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),SubscriptionType)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CheckSubscriptionProAsync(ByVal UserName As String, ByVal ProductName As String)
            Me.CheckSubscriptionProAsync(UserName, ProductName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CheckSubscriptionProAsync(ByVal UserName As String, ByVal ProductName As String, ByVal userState As Object)
            If (Me.CheckSubscriptionProOperationCompleted Is Nothing) Then
                Me.CheckSubscriptionProOperationCompleted = AddressOf Me.OnCheckSubscriptionProOperationCompleted
            End If
            ' Same flow as CheckSubscriptionAsync: the cached callback, then
            ' CheckSubscriptionProCompleted once the request ends.
            Me.InvokeAsync("CheckSubscriptionPro", New Object() {UserName, ProductName}, Me.CheckSubscriptionProOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckSubscriptionProOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckSubscriptionProCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckSubscriptionProCompleted(Me, New CheckSubscriptionProCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.sellerhub.example/AddSubscriptionProTrial", RequestNamespace:="http://www.sellerhub.example/", ResponseNamespace:="http://www.sellerhub.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function AddSubscriptionProTrial(ByVal UserName As String, ByVal ProductName As String) As Long
            ' Same two arguments as CheckSubscription, but the reply is read as a Long.
            Dim results() As Object = Me.Invoke("AddSubscriptionProTrial", New Object() {UserName, ProductName})
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Function BeginAddSubscriptionProTrial(ByVal UserName As String, ByVal ProductName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("AddSubscriptionProTrial", New Object() {UserName, ProductName}, callback, asyncState)
        End Function
        
        '''<remarks/>
        Public Function EndAddSubscriptionProTrial(ByVal asyncResult As System.IAsyncResult) As Long
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Long)
        End Function
        
        '''<remarks/>
        Public Overloads Sub AddSubscriptionProTrialAsync(ByVal UserName As String, ByVal ProductName As String)
            Me.AddSubscriptionProTrialAsync(UserName, ProductName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub AddSubscriptionProTrialAsync(ByVal UserName As String, ByVal ProductName As String, ByVal userState As Object)
            If (Me.AddSubscriptionProTrialOperationCompleted Is Nothing) Then
                Me.AddSubscriptionProTrialOperationCompleted = AddressOf Me.OnAddSubscriptionProTrialOperationCompleted
            End If
            ' Same flow as the other Async methods; the completion is raised as
            ' AddSubscriptionProTrialCompleted.
            Me.InvokeAsync("AddSubscriptionProTrial", New Object() {UserName, ProductName}, Me.AddSubscriptionProTrialOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddSubscriptionProTrialOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddSubscriptionProTrialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent AddSubscriptionProTrialCompleted(Me, New AddSubscriptionProTrialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base CancelAsync is Protected; this Public wrapper lets callers cancel a pending
            ' Async call by its userState. A cancelled call still raises its Completed event with
            ' Cancelled set to True, and reading Result then throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at localhost on a port of 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A URL of Nothing gives False, which the constructor's first assignment through the
            ' Url setter relies on.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws UriFormatException when the string is not an absolute URI, so a
            ' relative URL fails here.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Worked cases: localhost port 8080 gives True; localhost port 80 gives False because
            ' 80 is below 1024; LOCALHOST port 8080 gives True because the comparison ignores
            ' case. The numeric loopback address on port 8080 gives False, because only the host
            ' name text is compared. A URL with no port uses the scheme default, such as 80 for
            ' http.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.sellerhub.example/")>  _
    Partial Public Class UserDetailsType
        
        ''' <summary>
        ''' XmlSerializer reads and writes the public properties, not these fields. Each property
        ''' stores its value as given, with no checks.
        ''' </summary>
        Private userIdField As Integer
        
        Private eBayUserNameField As String
        
        '''<remarks/>
        Public Property UserId() As Integer
            Get
                Return Me.userIdField
            End Get
            Set
                Me.userIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property eBayUserName() As String
            Get
                Return Me.eBayUserNameField
            End Get
            Set
                Me.eBayUserNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.sellerhub.example/")>  _
    Partial Public Class SubscriptionType
        
        ''' <summary>
        ''' XmlSerializer matches the element text to the member names ASPRO, DalriRa and ASError.
        ''' Text that matches none of them makes deserialization throw.
        ''' </summary>
        Private productField As SubscriptionProductType
        
        Private subscriptionIdField As Long
        
        ''' <summary>
        ''' Value-type fields such as this one keep their defaults when the response leaves the
        ''' element out: Date.MinValue, 0 or False.
        ''' </summary>
        Private subscriptionDateField As Date
        
        Private subscriptionEndField As Date
        
        Private trialModeField As Boolean
        
        Private numberOfMonthsField As Integer
        
        Private numberOfUsersField As Integer
        
        ''' <summary>
        ''' Decimal keeps these amounts exact, with no binary rounding.
        ''' </summary>
        Private productCostMonthlyField As Decimal
        
        Private productCostAnnuallyField As Decimal
        
        ''' <summary>
        ''' Stored as returned; nothing in this class ties it to Product.
        ''' </summary>
        Private productNameField As String
        
        '''<remarks/>
        Public Property Product() As SubscriptionProductType
            Get
                Return Me.productField
            End Get
            Set
                Me.productField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubscriptionId() As Long
            Get
                Return Me.subscriptionIdField
            End Get
            Set
                Me.subscriptionIdField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubscriptionDate() As Date
            Get
                Return Me.subscriptionDateField
            End Get
            Set
                Me.subscriptionDateField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubscriptionEnd() As Date
            Get
                Return Me.subscriptionEndField
            End Get
            Set
                Me.subscriptionEndField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TrialMode() As Boolean
            Get
                Return Me.trialModeField
            End Get
            Set
                Me.trialModeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfMonths() As Integer
            Get
                Return Me.numberOfMonthsField
            End Get
            Set
                Me.numberOfMonthsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NumberOfUsers() As Integer
            Get
                Return Me.numberOfUsersField
            End Get
            Set
                Me.numberOfUsersField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductCostMonthly() As Decimal
            Get
                Return Me.productCostMonthlyField
            End Get
            Set
                Me.productCostMonthlyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductCostAnnually() As Decimal
            Get
                Return Me.productCostAnnuallyField
            End Get
            Set
                Me.productCostAnnuallyField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.5420"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.sellerhub.example/")>  _
    Public Enum SubscriptionProductType
        
        '''<remarks/>
        ASPRO
        
        '''<remarks/>
        DalriRa
        
        '''<remarks/>
        ASError
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub GetAllUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetAllUsersCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetAllUsersCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the Results array from InvokeCompletedEventArgs as given, without checking it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly creates these args. The base class keeps
        ''' exception, cancelled and userState for RaiseExceptionIfNecessary.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As UserDetailsType()
            Get
                ' Throws before touching results: a TargetInvocationException wrapping Error when
                ' the call failed, or InvalidOperationException when it was cancelled.
                Me.RaiseExceptionIfNecessary
                ' The cast runs on each read of Result.
                Return CType(Me.results(0),UserDetailsType())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub CheckSubscriptionCompletedEventHandler(ByVal sender As Object, ByVal e As CheckSubscriptionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckSubscriptionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Reading Result after a failed call throws here instead of returning 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub CheckSubscriptionProCompletedEventHandler(ByVal sender As Object, ByVal e As CheckSubscriptionProCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CheckSubscriptionProCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As SubscriptionType
            Get
                ' Same check as the others, so a failed or cancelled call never yields a
                ' SubscriptionType.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),SubscriptionType)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420")>  _
    Public Delegate Sub AddSubscriptionProTrialCompletedEventHandler(ByVal sender As Object, ByVal e As AddSubscriptionProTrialCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.5420"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class AddSubscriptionProTrialCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Long
            Get
                ' Throws for a failed or cancelled call before index 0 is unboxed to Long.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Long)
            End Get
        End Property
    End Class
End Namespace
