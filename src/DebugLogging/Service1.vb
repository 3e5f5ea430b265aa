' Client proxy for a SOAP web service with two operations, HelloWorld and UploadDebugData, each
' offered as a blocking call, a Begin/End pair and an event-based Async call. The endpoint comes
' from application settings in the constructor. The shadowed Url and UseDefaultCredentials
' properties, together with a private flag, decide whether default credentials are sent. They are
' switched off when the address moves away from localhost on port 1024 or above, unless the caller
' set them explicitly. Async calls finish through cached callbacks that wrap the base
' InvokeCompletedEventArgs in the operation's own completed-event arguments and raise the matching
' event.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace DebugLogging

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Created on the first Async call and reused afterwards, so every later call hands
        ''' InvokeAsync the same delegate.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        Private UploadDebugDataOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the credentials choice counts as deliberate. While it is False, moving Url off
        ''' localhost turns default credentials back off.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            Me.Url = Global.DalriRa.My.MySettings.Default.DalriRa_DebugLogging_Service1
            ' Order matters here. Assigning through the shadowed property sets the explicit flag
            ' to True, so the next line must reset it to False to mark the choice as automatic.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Writes MyBase.UseDefaultCredentials so that turning credentials off here does
                ' not mark them as explicit. For example, moving from localhost on port 8080 to a
                ' remote host with the flag False drops default credentials. With the flag True
                ' they stay as the caller left them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Event UploadDebugDataCompleted As UploadDebugDataCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' New Object(-1) {} is an empty argument array, because the operation takes no
            ' parameters. Invoke blocks until the response arrives.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Function BeginHelloWorld(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("HelloWorld", New Object(-1) {}, callback, asyncState)
        End Function

        Public Function EndHelloWorld(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub

        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub

        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the hidden field behind the event. When no handler is
            ' attached, the completed-event arguments are never built.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/UploadDebugData", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadDebugData(<System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal DebugData() As Byte, ByVal RemoteFilename As String) As String
            ' Arguments go in declaration order, matching the operation's parameters. The
            ' XmlElement attribute makes DebugData travel as base64 text.
            Dim results() As Object = Me.Invoke("UploadDebugData", New Object() {DebugData, RemoteFilename})
            Return CType(results(0),String)
        End Function

        Public Function BeginUploadDebugData(ByVal DebugData() As Byte, ByVal RemoteFilename As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadDebugData", New Object() {DebugData, RemoteFilename}, callback, asyncState)
        End Function

        Public Function EndUploadDebugData(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function

        Public Overloads Sub UploadDebugDataAsync(ByVal DebugData() As Byte, ByVal RemoteFilename As String)
            Me.UploadDebugDataAsync(DebugData, RemoteFilename, Nothing)
        End Sub

        Public Overloads Sub UploadDebugDataAsync(ByVal DebugData() As Byte, ByVal RemoteFilename As String, ByVal userState As Object)
            If (Me.UploadDebugDataOperationCompleted Is Nothing) Then
                Me.UploadDebugDataOperationCompleted = AddressOf Me.OnUploadDebugDataOperationCompleted
            End If
            Me.InvokeAsync("UploadDebugData", New Object() {DebugData, RemoteFilename}, Me.UploadDebugDataOperationCompleted, userState)
        End Sub

        Private Sub OnUploadDebugDataOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadDebugDataCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadDebugDataCompleted(Me, New UploadDebugDataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Forwards to the base class. The userState must be the same object passed when the Async
        ''' call was started, since it identifies which pending call to cancel.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed address. For example,
            ' localhost on port 8080 returns True, in any letter case. Port 80 returns False, and
            ' so does any other host.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

End Namespace
