' Stands in for the vendor's web-service servers (DalriRaWS, GardaTorWS, DebugLogging) for this program
' (README): a small SOAP server on HttpListener at http://127.0.0.1:PORT/ that answers the web methods the
' program's own proxies call, from and into its data folder. It also serves the uploaded pictures and
' videos, the template thumbnails and its records (records/KIND.xml) back over HTTP GET.
' Usage: mono WebServices.exe [PORT (8750)] [DATA FOLDER (./webservices)]
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml.Linq

Module Program
    ReadOnly SoapNs As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Public DataDir As String

    Sub Main(args As String())
        Dim port As String = If(args.Length > 0, args(0), "8750")
        DataDir = Path.GetFullPath(If(args.Length > 1, args(1), "webservices"))
        CopySeed(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed"), DataDir)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("WebServices stand-in listening on http://127.0.0.1:" & port & "/, data in " & DataDir)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                If ctx.Request.HttpMethod = "GET" Then
                    ServeFile(ctx)
                Else
                    AnswerSoap(ctx)
                End If
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
                Try
                    ctx.Response.StatusCode = 500
                Catch
                End Try
            End Try
            ctx.Response.Close()
        Loop
    End Sub

    ''' <summary>The seed data shipped beside the exe goes into the data folder on first start; files already there stay.</summary>
    Sub CopySeed(ByVal fromDir As String, ByVal toDir As String)
        If Not Directory.Exists(fromDir) Then Return
        For Each f As String In Directory.GetFiles(fromDir, "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(toDir, f.Substring(fromDir.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            If Not File.Exists(target) Then File.Copy(f, target)
        Next
    End Sub

    ''' <summary>Maps a relative path onto the data folder; Nothing when it would leave the folder.</summary>
    Function DataPath(ByVal relative As String) As String
        Dim full As String = Path.GetFullPath(Path.Combine(DataDir, Uri.UnescapeDataString(relative).TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar)))
        If Not full.StartsWith(DataDir & Path.DirectorySeparatorChar) Then Return Nothing
        Return full
    End Function

    Sub ServeFile(ByVal ctx As HttpListenerContext)
        Dim rel As String = ctx.Request.Url.AbsolutePath
        Dim full As String = DataPath(rel)
        If Not (rel.StartsWith("/images/") OrElse rel.StartsWith("/videos/") OrElse rel.StartsWith("/templates/") OrElse rel.StartsWith("/records/")) OrElse full Is Nothing OrElse Not File.Exists(full) Then
            ctx.Response.StatusCode = 404
            Return
        End If
        Select Case Path.GetExtension(full).ToLowerInvariant
            Case ".jpg", ".jpeg" : ctx.Response.ContentType = "image/jpeg"
            Case ".png" : ctx.Response.ContentType = "image/png"
            Case ".gif" : ctx.Response.ContentType = "image/gif"
            Case ".html" : ctx.Response.ContentType = "text/html"
            Case Else : ctx.Response.ContentType = "application/octet-stream"
        End Select
        Dim bytes As Byte() = File.ReadAllBytes(full)
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>
    ''' Reads the document/literal wrapped request, lets Services answer it by SOAPAction and writes
    ''' MethodResponse/MethodResult in the method's namespace, as the proxies read it.
    ''' </summary>
    Sub AnswerSoap(ByVal ctx As HttpListenerContext)
        Dim action As String = If(ctx.Request.Headers("SOAPAction"), "").Trim(""""c)
        Dim name As String = action.Substring(action.LastIndexOf("/"c) + 1)
        Dim ns As XNamespace = action.Substring(0, action.Length - name.Length)
        Dim request As XElement
        Using reader As New StreamReader(ctx.Request.InputStream, Encoding.UTF8)
            request = XDocument.Load(reader).Root.Element(SoapNs + "Body").Elements().First()
        End Using
        Dim body As XElement
        Try
            Dim result As Object = Services.Dispatch(name, New SoapCall With {.Request = request, .Context = ctx})
            body = New XElement(ns + (name & "Response"))
            If result IsNot Nothing Then body.Add(ToXml(ns + (name & "Result"), result, ns))
        Catch ex As Exception
            ctx.Response.StatusCode = 500
            body = New XElement(SoapNs + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        Dim envelope As New XElement(SoapNs + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", SoapNs), New XElement(SoapNs + "Body", body))
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & envelope.ToString(SaveOptions.DisableFormatting))
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
    End Sub

    ''' <summary>A value as XmlSerializer writes it; rows (XElements without a namespace) are put into ns.</summary>
    Function ToXml(ByVal name As XName, ByVal value As Object, ByVal ns As XNamespace) As XElement
        If TypeOf value Is Byte() Then Return New XElement(name, Convert.ToBase64String(DirectCast(value, Byte())))
        If TypeOf value Is Boolean Then Return New XElement(name, If(CBool(value), "true", "false"))
        If TypeOf value Is IEnumerable(Of XElement) Then Return New XElement(name, DirectCast(value, IEnumerable(Of XElement)).Select(Function(e) InNamespace(e, ns)))
        Return New XElement(name, value)
    End Function

    Function InNamespace(ByVal e As XElement, ByVal ns As XNamespace) As XElement
        Return New XElement(ns + e.Name.LocalName, e.Attributes(), e.Nodes().Select(Function(n) If(TypeOf n Is XElement, InNamespace(DirectCast(n, XElement), ns), n)))
    End Function
End Module

''' <summary>One request: its arguments by name, and the caller's address and this server's base URL.</summary>
Class SoapCall
    Public Request As XElement
    Public Context As HttpListenerContext

    Function Arg(ByVal name As String) As String
        Dim e As XElement = Request.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        Return If(e Is Nothing, "", e.Value)
    End Function

    Function ArgList(ByVal name As String) As List(Of String)
        Dim e As XElement = Request.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
        If e Is Nothing Then Return New List(Of String)
        Return e.Elements().Select(Function(x) x.Value).ToList()
    End Function

    Function BaseUrl() As String
        Return Context.Request.Url.GetLeftPart(UriPartial.Authority) & "/"
    End Function

    Function CallerAddress() As String
        Return Context.Request.RemoteEndPoint.Address.ToString()
    End Function
End Class
