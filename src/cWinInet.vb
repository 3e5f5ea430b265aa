' Fetches a web page over HTTP or HTTPS and returns its body as a string, by one of two routes:
' WinInetReadEx builds an HttpWebRequest, while WinInetReadEx2 drives the ANSI WinInet API through
' the Declare statements below. Both use POST when PostData is non-empty and GET otherwise. Both
' switch off automatic redirects. When the response is a 3xx with a Location header starting with
' "http", both return "Redirect:" followed by that URL instead of the body. GetServer, GetUrl and
' GetPort split the URL for the WinInet route. That route opens session, connection and request
' handles in that order and closes them in reverse, and a WinInet failure goes to an error label
' that closes whatever is open.
Option Strict Off
Option Explicit On

Imports System.Net
Imports System.IO

''' <summary>
''' The string-returning methods return Nothing after an error, so a caller can tell a failure from
''' an empty page only by testing for Nothing.
''' </summary>
Public Class cWinInet

    '\\Declarations for returning the proper error message


    Private Const INTERNET_ERROR_BASE As Integer = 12000

    ''' <summary>
    ''' WinInet error codes are INTERNET_ERROR_BASE plus an offset, so this one is 12001 and
    ''' ERROR_INTERNET_TIMEOUT is 12002; the error label in WinInetReadEx2 tests Err.LastDllError
    ''' against the base to decide whether a code belongs to this table.
    ''' </summary>
    Private Const ERROR_INTERNET_OUT_OF_HANDLES As Integer = INTERNET_ERROR_BASE + 1
    Private Const ERROR_INTERNET_TIMEOUT As Integer = INTERNET_ERROR_BASE + 2
    Private Const ERROR_INTERNET_EXTENDED_ERROR As Integer = INTERNET_ERROR_BASE + 3
    Private Const ERROR_INTERNET_INTERNAL_ERROR As Integer = INTERNET_ERROR_BASE + 4
    Private Const ERROR_INTERNET_INVALID_URL As Integer = INTERNET_ERROR_BASE + 5
    Private Const ERROR_INTERNET_UNRECOGNIZED_SCHEME As Integer = INTERNET_ERROR_BASE + 6
    Private Const ERROR_INTERNET_NAME_NOT_RESOLVED As Integer = INTERNET_ERROR_BASE + 7
    Private Const ERROR_INTERNET_PROTOCOL_NOT_FOUND As Integer = INTERNET_ERROR_BASE + 8
    Private Const ERROR_INTERNET_INVALID_OPTION As Integer = INTERNET_ERROR_BASE + 9
    Private Const ERROR_INTERNET_BAD_OPTION_LENGTH As Integer = INTERNET_ERROR_BASE + 10
    Private Const ERROR_INTERNET_OPTION_NOT_SETTABLE As Integer = INTERNET_ERROR_BASE + 11
    Private Const ERROR_INTERNET_SHUTDOWN As Integer = INTERNET_ERROR_BASE + 12
    Private Const ERROR_INTERNET_INCORRECT_USER_NAME As Integer = INTERNET_ERROR_BASE + 13
    Private Const ERROR_INTERNET_INCORRECT_PASSWORD As Integer = INTERNET_ERROR_BASE + 14
    Private Const ERROR_INTERNET_LOGIN_FAILURE As Integer = INTERNET_ERROR_BASE + 15
    Private Const ERROR_INTERNET_INVALID_OPERATION As Integer = INTERNET_ERROR_BASE + 16
    Private Const ERROR_INTERNET_OPERATION_CANCELLED As Integer = INTERNET_ERROR_BASE + 17
    Private Const ERROR_INTERNET_INCORRECT_HANDLE_TYPE As Integer = INTERNET_ERROR_BASE + 18
    Private Const ERROR_INTERNET_INCORRECT_HANDLE_STATE As Integer = INTERNET_ERROR_BASE + 19
    Private Const ERROR_INTERNET_NOT_PROXY_REQUEST As Integer = INTERNET_ERROR_BASE + 20
    Private Const ERROR_INTERNET_REGISTRY_VALUE_NOT_FOUND As Integer = INTERNET_ERROR_BASE + 21
    Private Const ERROR_INTERNET_BAD_REGISTRY_PARAMETER As Integer = INTERNET_ERROR_BASE + 22
    Private Const ERROR_INTERNET_NO_DIRECT_ACCESS As Integer = INTERNET_ERROR_BASE + 23
    Private Const ERROR_INTERNET_NO_CONTEXT As Integer = INTERNET_ERROR_BASE + 24
    Private Const ERROR_INTERNET_NO_CALLBACK As Integer = INTERNET_ERROR_BASE + 25
    Private Const ERROR_INTERNET_REQUEST_PENDING As Integer = INTERNET_ERROR_BASE + 26
    Private Const ERROR_INTERNET_INCORRECT_FORMAT As Integer = INTERNET_ERROR_BASE + 27
    Private Const ERROR_INTERNET_ITEM_NOT_FOUND As Integer = INTERNET_ERROR_BASE + 28
    Private Const ERROR_INTERNET_CANNOT_CONNECT As Integer = INTERNET_ERROR_BASE + 29
    Private Const ERROR_INTERNET_CONNECTION_ABORTED As Integer = INTERNET_ERROR_BASE + 30
    Private Const ERROR_INTERNET_CONNECTION_RESET As Integer = INTERNET_ERROR_BASE + 31
    Private Const ERROR_INTERNET_FORCE_RETRY As Integer = INTERNET_ERROR_BASE + 32
    Private Const ERROR_INTERNET_INVALID_PROXY_REQUEST As Integer = INTERNET_ERROR_BASE + 33
    Private Const ERROR_INTERNET_NEED_UI As Integer = INTERNET_ERROR_BASE + 34
    Private Const ERROR_INTERNET_HANDLE_EXISTS As Integer = INTERNET_ERROR_BASE + 36
    Private Const ERROR_INTERNET_SEC_CERT_DATE_INVALID As Integer = INTERNET_ERROR_BASE + 37
    Private Const ERROR_INTERNET_SEC_CERT_CN_INVALID As Integer = INTERNET_ERROR_BASE + 38
    Private Const ERROR_INTERNET_HTTP_TO_HTTPS_ON_REDIR As Integer = INTERNET_ERROR_BASE + 39
    Private Const ERROR_INTERNET_HTTPS_TO_HTTP_ON_REDIR As Integer = INTERNET_ERROR_BASE + 40
    Private Const ERROR_INTERNET_MIXED_SECURITY As Integer = INTERNET_ERROR_BASE + 41
    Private Const ERROR_INTERNET_CHG_POST_IS_NON_SECURE As Integer = INTERNET_ERROR_BASE + 42
    Private Const ERROR_INTERNET_POST_IS_NON_SECURE As Integer = INTERNET_ERROR_BASE + 43
    Private Const ERROR_INTERNET_CLIENT_AUTH_CERT_NEEDED As Integer = INTERNET_ERROR_BASE + 44
    Private Const ERROR_INTERNET_INVALID_CA As Integer = INTERNET_ERROR_BASE + 45
    Private Const ERROR_INTERNET_CLIENT_AUTH_NOT_SETUP As Integer = INTERNET_ERROR_BASE + 46
    Private Const ERROR_INTERNET_ASYNC_THREAD_FAILED As Integer = INTERNET_ERROR_BASE + 47
    Private Const ERROR_INTERNET_REDIRECT_SCHEME_CHANGE As Integer = INTERNET_ERROR_BASE + 48
    Private Const ERROR_INTERNET_DIALOG_PENDING As Integer = INTERNET_ERROR_BASE + 49
    Private Const ERROR_INTERNET_RETRY_DIALOG As Integer = INTERNET_ERROR_BASE + 50
    Private Const ERROR_INTERNET_HTTPS_HTTP_SUBMIT_REDIR As Integer = INTERNET_ERROR_BASE + 52
    Private Const ERROR_INTERNET_INSERT_CDROM As Integer = INTERNET_ERROR_BASE + 53

    '   FTP API errors

    Private Const ERROR_FTP_TRANSFER_IN_PROGRESS As Integer = INTERNET_ERROR_BASE + 110
    ''' <summary>
    ''' FTP codes sit at base plus 110 and up, for example 12111 for ERROR_FTP_DROPPED.
    ''' </summary>
    Private Const ERROR_FTP_DROPPED As Integer = INTERNET_ERROR_BASE + 111
    Private Const ERROR_FTP_NO_PASSIVE_MODE As Integer = INTERNET_ERROR_BASE + 112

    '   Gopher API errors

    Private Const ERROR_GOPHER_PROTOCOL_ERROR As Integer = INTERNET_ERROR_BASE + 130
    ''' <summary>
    ''' Gopher codes sit at base plus 130 and up.
    ''' </summary>
    Private Const ERROR_GOPHER_NOT_FILE As Integer = INTERNET_ERROR_BASE + 131
    Private Const ERROR_GOPHER_DATA_ERROR As Integer = INTERNET_ERROR_BASE + 132
    Private Const ERROR_GOPHER_END_OF_DATA As Integer = INTERNET_ERROR_BASE + 133
    Private Const ERROR_GOPHER_INVALID_LOCATOR As Integer = INTERNET_ERROR_BASE + 134
    Private Const ERROR_GOPHER_INCORRECT_LOCATOR_TYPE As Integer = INTERNET_ERROR_BASE + 135
    Private Const ERROR_GOPHER_NOT_GOPHER_PLUS As Integer = INTERNET_ERROR_BASE + 136
    Private Const ERROR_GOPHER_ATTRIBUTE_NOT_FOUND As Integer = INTERNET_ERROR_BASE + 137
    Private Const ERROR_GOPHER_UNKNOWN_LOCATOR As Integer = INTERNET_ERROR_BASE + 138

    '   HTTP API errors

    Private Const ERROR_HTTP_HEADER_NOT_FOUND As Integer = INTERNET_ERROR_BASE + 150
    ''' <summary>
    ''' HTTP codes sit at base plus 150 and up; the additional group that follows fills offsets 157
    ''' to 171 between and after them.
    ''' </summary>
    Private Const ERROR_HTTP_DOWNLEVEL_SERVER As Integer = INTERNET_ERROR_BASE + 151
    Private Const ERROR_HTTP_INVALID_SERVER_RESPONSE As Integer = INTERNET_ERROR_BASE + 152
    Private Const ERROR_HTTP_INVALID_HEADER As Integer = INTERNET_ERROR_BASE + 153
    Private Const ERROR_HTTP_INVALID_QUERY_REQUEST As Integer = INTERNET_ERROR_BASE + 154
    Private Const ERROR_HTTP_HEADER_ALREADY_EXISTS As Integer = INTERNET_ERROR_BASE + 155
    Private Const ERROR_HTTP_REDIRECT_FAILED As Integer = INTERNET_ERROR_BASE + 156
    Private Const ERROR_HTTP_NOT_REDIRECTED As Integer = INTERNET_ERROR_BASE + 160
    Private Const ERROR_HTTP_COOKIE_NEEDS_CONFIRMATION As Integer = INTERNET_ERROR_BASE + 161
    Private Const ERROR_HTTP_COOKIE_DECLINED As Integer = INTERNET_ERROR_BASE + 162
    Private Const ERROR_HTTP_REDIRECT_NEEDS_CONFIRMATION As Integer = INTERNET_ERROR_BASE + 168

    '	additional Internet API error codes

    Private Const ERROR_INTERNET_SECURITY_CHANNEL_ERROR As Integer = INTERNET_ERROR_BASE + 157
    Private Const ERROR_INTERNET_UNABLE_TO_CACHE_FILE As Integer = INTERNET_ERROR_BASE + 158
    Private Const ERROR_INTERNET_TCPIP_NOT_INSTALLED As Integer = INTERNET_ERROR_BASE + 159
    Private Const ERROR_INTERNET_DISCONNECTED As Integer = INTERNET_ERROR_BASE + 163
    Private Const ERROR_INTERNET_SERVER_UNREACHABLE As Integer = INTERNET_ERROR_BASE + 164
    Private Const ERROR_INTERNET_PROXY_SERVER_UNREACHABLE As Integer = INTERNET_ERROR_BASE + 165
    Private Const ERROR_INTERNET_BAD_AUTO_PROXY_SCRIPT As Integer = INTERNET_ERROR_BASE + 166
    Private Const ERROR_INTERNET_UNABLE_TO_DOWNLOAD_SCRIPT As Integer = INTERNET_ERROR_BASE + 167
    Private Const ERROR_INTERNET_SEC_INVALID_CERT As Integer = INTERNET_ERROR_BASE + 169
    Private Const ERROR_INTERNET_SEC_CERT_REVOKED As Integer = INTERNET_ERROR_BASE + 170
    Private Const ERROR_INTERNET_FAILED_DUETOSECURITYCHECK As Integer = INTERNET_ERROR_BASE + 171
    ''' <summary>
    ''' INTERNET_ERROR_LAST equals the highest code declared here, 12171.
    ''' </summary>
    Private Const INTERNET_ERROR_LAST As Integer = INTERNET_ERROR_BASE + 171

    '   INTERNET_FLAG_ flags are defined in a seperate document.

    Private Const INTERNET_FLAG_RELOAD As Integer = &H80000000
    Private Const INTERNET_FLAG_RAW_DATA As Integer = &H40000000
    Private Const INTERNET_FLAG_EXISTING_CONNECT As Integer = &H20000000
    Private Const INTERNET_FLAG_ASYNC As Integer = &H10000000
    Private Const INTERNET_FLAG_PASSIVE As Integer = &H8000000
    Private Const INTERNET_FLAG_NO_CACHE_WRITE As Integer = &H4000000
    ''' <summary>
    ''' The aliases here and at INTERNET_FLAG_OFFLINE share a bit with the flag they name, so either
    ''' name sets the same bit.
    ''' </summary>
    Private Const INTERNET_FLAG_DONT_CACHE As Integer = INTERNET_FLAG_NO_CACHE_WRITE
    Private Const INTERNET_FLAG_MAKE_PERSISTENT As Integer = &H2000000
    Private Const INTERNET_FLAG_FROM_CACHE As Integer = &H1000000
    Private Const INTERNET_FLAG_OFFLINE As Integer = INTERNET_FLAG_FROM_CACHE
    Private Const INTERNET_FLAG_SECURE As Integer = &H800000
    Private Const INTERNET_FLAG_KEEP_CONNECTION As Integer = &H400000
    Private Const INTERNET_FLAG_NO_AUTO_REDIRECT As Integer = &H200000
    Private Const INTERNET_FLAG_READ_PREFETCH As Integer = &H100000
    Private Const INTERNET_FLAG_NO_COOKIES As Integer = &H80000
    Private Const INTERNET_FLAG_NO_AUTH As Integer = &H40000
    Private Const INTERNET_FLAG_CACHE_IF_NET_FAIL As Integer = &H10000
    ''' <summary>
    ''' The ampersand suffix makes these Long literals; once combined with the Integer flags the
    ''' result widens to Long.
    ''' </summary>
    Private Const INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTP As Long = &H8000&
    Private Const INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTPS As Long = &H4000&
    Private Const INTERNET_FLAG_IGNORE_CERT_DATE_INVALID As Long = &H2000&
    Private Const INTERNET_FLAG_IGNORE_CERT_CN_INVALID As Long = &H1000&
    Private Const INTERNET_FLAG_RESYNCHRONIZE As Long = &H800&
    Private Const INTERNET_FLAG_HYPERLINK As Long = &H400&
    Private Const INTERNET_FLAG_NO_UI As Long = &H200&
    Private Const INTERNET_FLAG_PRAGMA_NOCACHE As Long = &H100&
    Private Const INTERNET_FLAG_CACHE_ASYNC As Long = &H80&
    Private Const INTERNET_FLAG_FORMS_SUBMIT As Long = &H40&
    Private Const INTERNET_FLAG_NEED_FILE As Long = &H10&
    Private Const INTERNET_FLAG_MUST_CACHE_REQUEST As Long = INTERNET_FLAG_NEED_FILE

    ''' <summary>
    ''' The S suffix makes these Short literals; they widen to Integer here.
    ''' </summary>
    Private Const INTERNET_FLAG_TRANSFER_ASCII As Integer = &H1S
    Private Const INTERNET_FLAG_TRANSFER_BINARY As Integer = &H2S

    '  flags for different security settings

    Private Const SECURITY_INTERNET_MASK As Long = (INTERNET_FLAG_IGNORE_CERT_CN_INVALID Or INTERNET_FLAG_IGNORE_CERT_DATE_INVALID Or INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTP Or INTERNET_FLAG_IGNORE_REDIRECT_TO_HTTPS)

    ''' <summary>
    ''' Every flag bit named above, combined into one value. Duplicated names such as
    ''' INTERNET_FLAG_FORMS_SUBMIT add nothing, because Or of a bit with itself leaves it set.
    ''' </summary>
    Private Const INTERNET_FLAGS_MASK As Long = (INTERNET_FLAG_RELOAD Or INTERNET_FLAG_RAW_DATA _
                                                Or INTERNET_FLAG_EXISTING_CONNECT Or INTERNET_FLAG_NO_COOKIES _
                                                Or INTERNET_FLAG_NO_AUTH Or INTERNET_FLAG_CACHE_IF_NET_FAIL _
                                                Or INTERNET_FLAG_PASSIVE Or INTERNET_FLAG_NO_CACHE_WRITE _
                                                Or INTERNET_FLAG_MAKE_PERSISTENT Or INTERNET_FLAG_FROM_CACHE _
                                                Or SECURITY_INTERNET_MASK Or INTERNET_FLAG_OFFLINE _
                                                Or INTERNET_FLAG_SECURE Or INTERNET_FLAG_KEEP_CONNECTION _
                                                Or INTERNET_FLAG_NO_AUTO_REDIRECT Or INTERNET_FLAG_READ_PREFETCH _
                                                Or INTERNET_FLAG_RESYNCHRONIZE Or INTERNET_FLAG_HYPERLINK _
                                                Or INTERNET_FLAG_NO_UI Or INTERNET_FLAG_PRAGMA_NOCACHE _
                                                Or INTERNET_FLAG_CACHE_ASYNC Or INTERNET_FLAG_FORMS_SUBMIT _
                                                Or INTERNET_FLAG_FROM_CACHE Or INTERNET_FLAG_NEED_FILE _
                                                Or INTERNET_FLAG_MUST_CACHE_REQUEST Or INTERNET_FLAG_TRANSFER_BINARY _
                                                Or INTERNET_FLAG_TRANSFER_ASCII Or INTERNET_FLAG_FORMS_SUBMIT)

    ''' <summary>
    ''' Bit mask, separate from the flag set above.
    ''' </summary>
    Private Const INTERNET_ERROR_MASK_INSERT_CDROM As Integer = &H1

    '   INTERNET_OPTIONS manifests for Internet{Query|Set}Option

    Private Const INTERNET_OPTIONS_MASK As Long = (INTERNET_FLAGS_MASK Xor -1)

    '\\wininet Functions 

    '   WININET_API_FLAG_ASYNC - force async operation
    '   WININET_API_FLAG_SYNC - force sync operation
    '   WININET_API_FLAG_USE_CONTEXT - use value supplied in dwContext (even if zero)
    '   All Client APIs (InternetOpen, InternetOpenUrl, InternetReadFile,
    '   InternetWriteFile, Gopher*, Http*, Ftp*) take dwFlags as the LAST argument,
    '   except InternetGoOnline/Offline which takes it as the MIDDLE argument.

    Private Const WININET_API_FLAG_ASYNC As Integer = &H1S
    ''' <summary>
    ''' These API flags are distinct bits, 1, 4 and 8, so they can be combined.
    ''' </summary>
    Private Const WININET_API_FLAG_SYNC As Integer = &H4S
    Private Const WININET_API_FLAG_USE_CONTEXT As Integer = &H8S

    Private Const INTERNET_NO_CALLBACK As Integer = 0


    ''' <summary>
    ''' Access type for InternetOpen; WinInetReadEx2 picks one of these three.
    ''' </summary>
    Private Const INTERNET_OPEN_TYPE_PRECONFIG As Integer = 0 '   use registry configuration

    Private Const INTERNET_OPEN_TYPE_DIRECT As Integer = 1 '   direct to net

    Private Const INTERNET_OPEN_TYPE_PROXY As Integer = 3 '   via named proxy

    Private Const INTERNET_DEFAULT_HTTP_PORT As Integer = 80      '    default for HTTP servers
    Private Const INTERNET_DEFAULT_HTTPS_PORT As Integer = 443     '    default for secure HTTP servers
    ''' <summary>
    ''' Service type passed to InternetConnect for an HTTP connection.
    ''' </summary>
    Private Const INTERNET_SERVICE_HTTP As Integer = 3
    ''' <summary>
    ''' Option numbers for InternetSetOption, used to set proxy credentials on a request handle.
    ''' </summary>
    Private Const INTERNET_OPTION_PROXY_USERNAME As Integer = 43
    Private Const INTERNET_OPTION_PROXY_PASSWORD As Integer = 44

    '   Query constants

    Private Const HTTP_QUERY_RAW_HEADERS_CRLF As Integer = 22

    ''' <summary>
    ''' The A aliases bind the ANSI entry points, so strings are marshalled as ANSI; a non-zero
    ''' return value is a handle and zero means failure.
    ''' </summary>
    Private Declare Function InternetOpen Lib "wininet.dll" Alias "InternetOpenA" (ByVal lpszCallerName As String, ByVal dwAccessType As Integer, ByVal lpszProxyName As String, ByVal lpszProxyBypass As String, ByVal dwFlags As Integer) As Integer
    Private Declare Function InternetOpenUrl Lib "wininet.dll" Alias "InternetOpenUrlA" (ByVal hInet As Integer, ByVal lpszUrl As String, ByVal lpszHeaders As String, ByVal dwHeadersLength As Integer, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Integer
    Private Declare Function InternetConnect Lib "wininet.dll" Alias "InternetConnectA" (ByVal hInternetSession As Integer, ByVal lpszServerName As String, ByVal nProxyPort As Integer, ByVal lpszUsername As String, ByVal lpszPassword As String, ByVal dwService As Integer, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Integer
    ''' <summary>
    ''' InternetReadFile fills the passed string in place and reports the byte count through the
    ''' ByRef last argument; a zero count on success means the body is finished.
    ''' </summary>
    Private Declare Function InternetReadFile Lib "wininet.dll" (ByVal hFile As Integer, ByVal sBuffer As String, ByVal lNumBytesToRead As Integer, ByRef lNumberOfBytesRead As Integer) As Integer


    ''' <summary>
    ''' lpszAcceptTypes is taken as an Integer, so passing 0 sends no accept-type list and leaves
    ''' Accept to the header block.
    ''' </summary>
    Private Declare Function HttpOpenRequest Lib "wininet.dll" Alias "HttpOpenRequestA" (ByVal hInternetSession As Integer, ByVal lpszVerb As String, ByVal lpszObjectName As String, ByVal lpszVersion As String, ByVal lpszReferer As String, ByVal lpszAcceptTypes As Integer, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Integer
    Private Declare Function HttpSendRequest Lib "wininet.dll" Alias "HttpSendRequestA" (ByVal hHttpRequest As Integer, ByVal sHeaders As String, ByVal lHeadersLength As Integer, ByVal sOptional As String, ByVal lOptionalLength As Integer) As Boolean
    Private Declare Function InternetCloseHandle Lib "wininet.dll" (ByVal hInternetHandle As Integer) As Boolean
    Private Declare Function InternetSetOption Lib "wininet.dll" Alias "InternetSetOptionA" (ByVal hInternet As Integer, ByVal dwOption As Integer, ByVal lpBuffer As String, ByVal dwBufferLength As Integer) As Boolean
    Private Declare Function HttpAddRequestHeaders Lib "wininet.dll" Alias "HttpAddRequestHeadersA" (ByVal hHttpRequest As Integer, ByVal sHeaders As String, ByVal lHeadersLength As Integer, ByVal lModifiers As Integer) As Integer
    ''' <summary>
    ''' HttpQueryInfo writes into the space-padded string buffer, and lBufferLength gives the buffer
    ''' size in characters.
    ''' </summary>
    Private Declare Function HttpQueryInfo Lib "wininet.dll" Alias "HttpQueryInfoA" (ByVal hHttpRequest As Integer, ByVal lInfoLevel As Integer, ByVal sBuffer As String, ByRef lBufferLength As Integer, ByRef lIndex As Integer) As Boolean

    Private Declare Function FormatMessage Lib "kernel32" Alias "FormatMessageA" (ByVal dwFlags As Long, ByVal lpSource As Object, ByVal dwMessageId As Long, ByVal dwLanguageId As Long, ByVal lpBuffer As String, ByVal nSize As Long, ByVal Arguments As Long) As Long

    ''' <summary>
    ''' Called twice by GetLastResponse: once with a null buffer to learn the length, then with a
    ''' buffer of that size.
    ''' </summary>
    Private Declare Function InternetGetLastResponseInfo Lib "wininet.dll" Alias "InternetGetLastResponseInfoA" (ByRef lpdwError As Integer, ByVal lpszBuffer As String, ByRef lpdwBufferLength As Integer) As Boolean

    ''' <summary>
    ''' Uses HttpWebRequest with a fresh CookieContainer each call, so no cookies carry over between
    ''' calls. Redirects are not followed, and a 3xx with an http or https Location comes back as
    ''' "Redirect:&lt;url&gt;". Any exception, including a 4xx or 5xx response that GetResponse
    ''' raises as WebException, is shown through MsgBox2.MsgBox3 and the function then returns
    ''' Nothing.
    ''' </summary>
    Public Function WinInetReadEx(ByVal URL As String, ByVal PostData As String, ByVal Referer As String) As String

        '\\================================================================
        '\\ Read the web page content at the URL given and return as a string.
        '\\ If the PostData string is populated then we do a POST rather than
        '\\ a GET.
        '\\================================================================
        Dim hReqOpen As Long
        Dim sServer As String
        Dim hConnection As Long
        Dim sReqHeaders As String
        Dim sRawHeaders As String
        Dim lAccess As Long
        Dim lBytesRead As Long
        Dim lServFlags As Long
        Dim sVerb As String
        Dim sPath As String
        Dim sProxy As String
        Dim sProxyUser As String
        Dim sProxyPass As String
        Dim lPort As Long
        Dim iStart As Integer
        Dim lFoundLen As Long

        Try

            sServer = GetServer(URL)
            sPath = GetUrl(URL)
            sReqHeaders = "Accept: image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, */*" & ControlChars.CrLf & "Accept-Language: " & BrowserLanguage & ControlChars.CrLf & "Connection: Keep-Alive" & ControlChars.CrLf

            ' Len of Nothing is 0, so a Nothing PostData also gives a GET; the Referer is cleared
            ' only for GET.
            If Len(PostData) > 0 Then
                sVerb = "POST"
                sReqHeaders = sReqHeaders & "Content-Type: application/x-www-form-urlencoded" & ControlChars.CrLf & "Content-Length: " & Len(PostData) & ControlChars.CrLf
            Else
                sVerb = "GET"
                Referer = ""
            End If

            ' UseProxy wins over UseDirectConnect; with neither set, the access type falls back to
            ' the preconfigured setting.
            If UseProxy Then
                lAccess = INTERNET_OPEN_TYPE_PROXY
                sProxy = ProxyName & ":" & ProxyPort
            ElseIf UseDirectConnect Then
                lAccess = INTERNET_OPEN_TYPE_DIRECT
                sProxy = ""
            Else
                lAccess = INTERNET_OPEN_TYPE_PRECONFIG
                sProxy = ""
            End If

            If UseProxyAuthentication Then
                sProxyUser = ProxyUser
                sProxyPass = ProxyPass
            Else
                sProxyUser = ""
                sProxyPass = ""
            End If
            lPort = GetPort(URL)
            lServFlags = INTERNET_FLAG_RELOAD Or INTERNET_FLAG_NO_AUTO_REDIRECT

            If URL Like "https://*" Then
                If lPort = 0 Then lPort = INTERNET_DEFAULT_HTTPS_PORT
                lServFlags = lServFlags Or INTERNET_FLAG_SECURE Or INTERNET_FLAG_IGNORE_CERT_CN_INVALID Or INTERNET_FLAG_IGNORE_CERT_DATE_INVALID
            Else
                If lPort = 0 Then lPort = INTERNET_DEFAULT_HTTP_PORT
            End If

            hReqOpen = 0
            hConnection = 0
            lBytesRead = 0

            '\\ Don't freeze the program on long processes
            Application.DoEvents()

            ' A relative or malformed URL makes New Uri throw UriFormatException, which the Catch
            ' below reports.
            Dim myUri As New Uri(URL)

            ' WebRequest.Create returns an HttpWebRequest only for http and https; any other
            ' scheme yields another request type, and DirectCast then throws InvalidCastException
            ' into the Catch.
            Dim myHttpWebRequest As HttpWebRequest = DirectCast(WebRequest.Create(myUri), HttpWebRequest)

            'Create a new CookieContainer
            Dim myContainer As New CookieContainer

            'Add the CookieContainer to the HttpWebRequest object's CookieContainer property.
            myHttpWebRequest.Method = sVerb
            myHttpWebRequest.Accept = "*/*"
            ' Fixed browser-style agent string for this route; WinInetReadEx2 sends
            ' BrowserIdString instead.
            myHttpWebRequest.UserAgent = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; Q312461; .NET CLR 1.0.3705)"

            myHttpWebRequest.Accept = "image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, */*"

            myHttpWebRequest.Headers.Add("Accept-Language", BrowserLanguage)


            myHttpWebRequest.KeepAlive = True
            ' With auto-redirect off, a 3xx response is returned by GetResponse rather than
            ' followed, which lets the Location check below see it.
            myHttpWebRequest.AllowAutoRedirect = False
            Dim postBytes As Byte() = Nothing

            If Len(PostData) > 0 Then

                'This is for posting request
                postBytes = System.Text.Encoding.Default.GetBytes(PostData)
                ' Encoding.Default is the system ANSI code page.
                myHttpWebRequest.ContentType = "application/x-www-form-urlencoded"

                ' ContentLength counts bytes after encoding, and the body written below must match
                ' it; for ASCII data it equals Len(PostData).
                myHttpWebRequest.ContentLength = postBytes.Length

            End If

            myHttpWebRequest.CookieContainer = myContainer

            ' The body must be written and the stream closed before GetResponse is called.
            If postBytes IsNot Nothing Then
                Dim reqStream As Stream = myHttpWebRequest.GetRequestStream()
                reqStream.Write(postBytes, 0, postBytes.Length)
                reqStream.Close()
            End If

            'Get the associated response for the above request.

            Dim myHttpWebResponse As HttpWebResponse = DirectCast(myHttpWebRequest.GetResponse(), HttpWebResponse)
            '   Get the content.

            Dim Cookies As Boolean = myHttpWebResponse.Cookies.Count > 0

            ' With no encoding given, StreamReader decodes the body as UTF-8 unless a byte-order
            ' mark names another encoding. ReadToEnd loads the whole body into memory.
            Dim strmReciever As New StreamReader(myHttpWebResponse.GetResponseStream())
            Dim buff As String = strmReciever.ReadToEnd()
            strmReciever.Close()
            Dim retStr As String = buff

            sRawHeaders = Space(10000)
            ' Rebuilds a WinInet-style raw header block so the same pattern test as WinInetReadEx2
            ' applies; for example "HTTP/1.1 302 Found" then each header as "Name: value" and
            ' CRLF. In the Like pattern, each # matches one digit.
            sRawHeaders = "HTTP/" & myHttpWebResponse.ProtocolVersion.ToString() & " " & CInt(myHttpWebResponse.StatusCode) & " " & myHttpWebResponse.StatusDescription & ControlChars.CrLf & myHttpWebResponse.Headers.ToString()

            '\\ see if we need to redirect to a secure URL and take appropriate action
            If sRawHeaders Like "HTTP* 3## *" Then
                ' CompareMethod.Text makes the search case-insensitive, and the leading CRLF
                ' anchors it to the start of a header line; the "http" prefix matches both http
                ' and https targets.
                iStart = InStr(1, sRawHeaders, ControlChars.CrLf & "Location: http", CompareMethod.Text)
                If iStart > 0 Then
                    ' Skips the CRLF (2 characters) and "Location: " (10 characters) so iStart
                    ' lands on the "h" of the URL; for example a match at 40 gives 52.
                    iStart = iStart + 12
                    ' The next CRLF ends the header value; if it is at 70 and iStart is 52, Mid
                    ' takes 18 characters, which is the URL alone.
                    lFoundLen = InStr(iStart, sRawHeaders, ControlChars.CrLf, CompareMethod.Binary)
                    If lFoundLen > 0 Then
                        Return "Redirect:" & Mid(sRawHeaders, iStart, lFoundLen - iStart)
                    End If
                End If
            End If
            retStr = buff


            Return retStr
        Catch exp As Exception

            ' After the message is shown the function falls through with no return value, so the
            ' caller gets Nothing.
            MsgBox2.MsgBox3(exp.Message, "cWinInet.WinInetReadEx", MsgBox2.MsgType.ProgramError)

        End Try

    End Function


    ''' <summary>
    ''' WinInet route: InternetOpen gives a session handle, InternetConnect a connection to the host
    ''' and port, and HttpOpenRequest a request. Headers are then added, the request is sent, the
    ''' raw headers are queried and the body is read in 10000-character chunks. Each step needs the
    ''' handle from the step before it; a zero handle or a failed call jumps to mError. It returns
    ''' the body, "Redirect:&lt;url&gt;", or Nothing after any error.
    ''' </summary>
    Public Function WinInetReadEx2(ByVal URL As String, ByVal PostData As String, ByVal Referer As String) As String

        '\\================================================================
        '\\ Read the web page content at the URL given and return as a string.
        '\\ If the PostData string is populated then we do a POST rather than
        '\\ a GET, with the PostData string sent as the body of the post. 
        '\\ The Referer string is passed on to the website as the referer
        '\\ value sent with the request.
        '\\================================================================
        Dim hReqOpen As Long
        Dim hFile As Long
        Dim sServer As String
        Dim hConnection As Long
        Dim sReqHeaders As String
        Dim sRawHeaders As String
        Dim sResults As String
        Dim sTempRead As String
        Dim lFlags As Boolean
        Dim lAccess As Long
        Dim lBytesRead As Long
        Dim lServFlags As Long
        Dim sVerb As String
        Dim sPath As String
        Dim sProxy As String
        Dim sProxyUser As String
        Dim sProxyPass As String
        Dim lPort As Long
        Dim iStart As Integer
        Dim lFoundLen As Long
        Dim sLastErrDesc As String

        ' The host and the path with its query are taken from the URL; the header block uses CRLF
        ' line ends because HttpAddRequestHeaders takes it as raw text.
        sServer = GetServer(URL)
        sPath = GetUrl(URL)
        sReqHeaders = "Accept: image/gif, image/x-xbitmap, image/jpeg, image/pjpeg, */*" & ControlChars.CrLf & "Accept-Language: " & BrowserLanguage & ControlChars.CrLf & "Connection: Keep-Alive" & ControlChars.CrLf

        If Len(PostData) > 0 Then
            sVerb = "POST"
            ' Content-Length here is Len(PostData) in characters, and HttpSendRequestA sends the
            ' ANSI form of the same string as the body.
            sReqHeaders = sReqHeaders & "Content-Type: application/x-www-form-urlencoded" & ControlChars.CrLf & "Content-Length: " & Len(PostData) & ControlChars.CrLf
        Else
            sVerb = "GET"
            Referer = ""
        End If

        If UseProxy Then
            lAccess = INTERNET_OPEN_TYPE_PROXY
            sProxy = ProxyName & ":" & ProxyPort
        ElseIf UseDirectConnect Then
            lAccess = INTERNET_OPEN_TYPE_DIRECT
            sProxy = ""
        Else
            lAccess = INTERNET_OPEN_TYPE_PRECONFIG
            sProxy = ""
        End If

        If UseProxyAuthentication Then
            sProxyUser = ProxyUser
            sProxyPass = ProxyPass
        Else
            sProxyUser = ""
            sProxyPass = ""
        End If

        lPort = GetPort(URL)

        ' RELOAD and NO_AUTO_REDIRECT are set for every request; SECURE is added only for https so
        ' WinInet uses TLS on that connection.
        lServFlags = INTERNET_FLAG_RELOAD Or INTERNET_FLAG_NO_AUTO_REDIRECT

        If URL Like "https://*" Then
            If lPort = 0 Then lPort = INTERNET_DEFAULT_HTTPS_PORT
            lServFlags = lServFlags Or INTERNET_FLAG_SECURE
        Else
            If lPort = 0 Then lPort = INTERNET_DEFAULT_HTTP_PORT
        End If

        ' Starting every handle at zero lets CloseInetHandles tell opened handles from unopened
        ' ones on any exit path.
        hReqOpen = 0
        hConnection = 0
        lBytesRead = 0

        ' From here on both runtime errors and the explicit GoTo lines reach mError, which reads
        ' Err.LastDllError from the last API call.
        On Error GoTo mError

        Application.DoEvents()
        ' Flags 0 makes the session synchronous, so each later call blocks until it completes; the
        ' proxy string is empty unless UseProxy chose a named proxy.
        hReqOpen = InternetOpen(BrowserIdString, lAccess, sProxy, "", 0)

        ' Under Option Strict Off a non-zero handle counts as True in this test.
        If hReqOpen Then
            Application.DoEvents()
            ' No server credentials are given here; the proxy ones chosen above are set on the
            ' request handle when proxy authentication is on.
            hConnection = InternetConnect(hReqOpen, sServer, lPort, vbNullString, vbNullString, INTERNET_SERVICE_HTTP, 0, 0)
            If hConnection Then
                ' HTTP/1.0 is requested; for GET the Referer was cleared above, and the flags
                ' carry the reload, no-redirect and, for https, secure bits.
                hFile = HttpOpenRequest(hConnection, sVerb, sPath, "HTTP/1.0", Referer, 0, lServFlags, 0)
                If hFile Then
                    If UseProxyAuthentication Then
                        ' The lengths are character counts of the ANSI strings.
                        InternetSetOption(hFile, INTERNET_OPTION_PROXY_USERNAME, sProxyUser, Len(sProxyUser))
                        InternetSetOption(hFile, INTERNET_OPTION_PROXY_PASSWORD, sProxyPass, Len(sProxyPass))
                    End If
                    '\\ Add required headers
                    lFlags = HttpAddRequestHeaders(hFile, sReqHeaders, Len(sReqHeaders), &HA0000000)
                    ' A zero result from HttpAddRequestHeaders means the headers were rejected, so
                    ' the request is abandoned through mError with all three handles still open.
                    If lFlags = 0 Then GoTo mError

                    '\\ Send the request
                    lFlags = HttpSendRequest(hFile, "", 0, PostData, Len(PostData))
                    ' For GET PostData is empty and its length 0, so no body is sent.
                    If lFlags = 0 Then GoTo mError

                    '\\ Buffer the Raw Headers.
                    sRawHeaders = Space(10000)

                    ' The return value is not tested; if the headers do not fit the
                    ' 10000-character buffer, or the call fails, sRawHeaders stays as spaces and
                    ' the redirect test below does not match.
                    lFlags = HttpQueryInfo(hFile, HTTP_QUERY_RAW_HEADERS_CRLF, sRawHeaders, Len(sRawHeaders), 0)

                    ' Each pass reads up to 10000 characters and keeps only lBytesRead of them; a
                    ' 25000-byte body gives reads of 10000, 10000 and 5000, then 0, which ends the
                    ' loop. sResults starts as Nothing, which concatenates as an empty string.
                    Dim mProceed As Boolean = True
                    While mProceed
                        sTempRead = Space(10000)
                        mProceed = InternetReadFile(hFile, sTempRead, Len(sTempRead), lBytesRead)
                        sResults = sResults & Left$(sTempRead, lBytesRead)
                        If lBytesRead = 0 Then mProceed = False
                    End While

                    '\\ see if we need to redirect to a secure URL and take appropriate action
                    If sRawHeaders Like "HTTP* 3## *" Then
                        ' Same Location search as in WinInetReadEx: the +12 skips CRLF and
                        ' "Location: ", and the next CRLF ends the URL.
                        iStart = InStr(1, sRawHeaders, ControlChars.CrLf & "Location: http", CompareMethod.Text)
                        If iStart > 0 Then
                            iStart = iStart + 12
                            lFoundLen = InStr(iStart, sRawHeaders, ControlChars.CrLf, CompareMethod.Binary)
                            If lFoundLen > 0 Then
                                ' All three handles are closed before the early return, as the
                                ' close calls further down are skipped on this path.
                                CloseInetHandles(hFile, hConnection, hReqOpen)
                                Return "Redirect:" & Mid(sRawHeaders, iStart, lFoundLen - iStart)
                            End If
                        End If
                    End If

                    '\\ Close the handle to the file
                    lFlags = InternetCloseHandle(hFile)
                Else
                    GoTo mError
                End If
                '\\ Close the connection handle
                lFlags = InternetCloseHandle(hConnection)
            Else
                GoTo mError
            End If
            '\\ Close the OpenUrl handle
            lFlags = InternetCloseHandle(hReqOpen)
        Else
            GoTo mError
        End If

        ' The normal path reaches here only after every handle has been closed.
        Return sResults

' Codes below 12000, including 0 when the jump came from a VB runtime error, are not WinInet codes
' and exit at once. Otherwise an extended error fetches the server's response text, and any other
' code goes to GetWinInetErrDesc. Every exit from this label closes the handles still open, and
' the function returns Nothing because no result is assigned here.
mError:

        If Err.LastDllError < INTERNET_ERROR_BASE Then
            sLastErrDesc = Err.LastDllError
            CloseInetHandles(hFile, hConnection, hReqOpen)
            Exit Function
        End If

        If Err.LastDllError = ERROR_INTERNET_EXTENDED_ERROR Then
            sLastErrDesc = GetLastResponse()
        Else
            sLastErrDesc = GetWinInetErrDesc(Err.LastDllError)
        End If
        CloseInetHandles(hFile, hConnection, hReqOpen)

    End Function

    ''' <summary>
    ''' Returns an empty string for every code; dError is not read.
    ''' </summary>
    Public Function GetWinInetErrDesc(ByVal dError As Long) As String

        GetWinInetErrDesc = ""

    End Function

    ''' <summary>
    ''' Two-call pattern: the first call with a null buffer reports the needed length, then a buffer
    ''' of that length plus one NUL character is filled by the second call.
    ''' </summary>
    Private Function GetLastResponse() As String
        Dim sMessage As String, lBufferLength As Long, lError As Long, lRet As Long
        ' Assigning Nothing to a Long sets it to 0, so the first call asks with a zero-length
        ' buffer.
        lBufferLength = Nothing
        lRet = InternetGetLastResponseInfo(lError, vbNullString, lBufferLength)
        sMessage = repeat(lBufferLength + 1, 0)
        lRet = InternetGetLastResponseInfo(lError, sMessage, lBufferLength)
        GetLastResponse = sMessage
    End Function

    ''' <summary>
    ''' Builds a string of numchars copies of Chr(charval); repeat(3, 0) gives three NUL characters,
    ''' and numchars of 0 or less gives "".
    ''' </summary>
    Private Function repeat(ByVal numchars As Integer, ByVal charval As Integer) As String
        Dim ntr As Integer
        Dim sTr As String
        sTr = ""
        For ntr = 0 To numchars - 1
            sTr = sTr & Chr(charval)
        Next
        repeat = sTr
    End Function

    ''' <summary>
    ''' Closes only non-zero handles, request before connection before session, so it works
    ''' whichever step failed.
    ''' </summary>
    Private Sub CloseInetHandles(ByVal hFile As Long, ByVal hConnection As Long, ByVal hReqOpen As Long)
        If hFile <> 0 Then InternetCloseHandle(hFile)
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        If hReqOpen <> 0 Then InternetCloseHandle(hReqOpen)
    End Sub

    Private Function GetPort(ByVal URL As String) As Long
        Dim lTemp As Long
        Dim sTemp As String
        lTemp = InStr(1, URL, "//", CompareMethod.Binary)
        If lTemp > 0 Then
            lTemp = lTemp + 2
        Else
            lTemp = 1
        End If
        ' Without "//" lTemp is 1, so the whole URL is kept and treated as starting with the host.
        URL = Mid$(URL, lTemp, Len(URL) - (lTemp - 1))
        lTemp = InStr(1, URL, "/", CompareMethod.Binary)
        If lTemp = 0 Then lTemp = Len(URL) + 1
        sTemp = Left$(URL, lTemp - 1)
        ' Val reads leading digits only, so a non-numeric port such as "host:ab" also yields 0.
        If sTemp Like "*:?*" Then GetPort = Val(Mid$(sTemp, InStr(1, sTemp, ":") + 1))
    End Function

    Private Function GetServer(ByVal URL As String) As String
        Dim lTemp As Long
        Dim sTemp As String
        '   Remove the protocol and subsequent characters
        lTemp = InStr(1, URL, "//", CompareMethod.Binary)
        If lTemp > 0 Then
            lTemp = lTemp + 2
        Else
            lTemp = 1
        End If
        URL = Mid$(URL, lTemp, Len(URL) - (lTemp - 1))

        '   Find the next occurence of the / character
        lTemp = InStr(1, URL, "/", CompareMethod.Binary)
        If lTemp = 0 Then lTemp = Len(URL) + 1

        '   Build a string to the folder position

        sTemp = Left$(URL, lTemp - 1)

        If sTemp Like "*:?*" Then sTemp = Left$(sTemp, InStr(1, sTemp, ":") - 1)

        GetServer = sTemp

    End Function

    Private Function GetUrl(ByVal URL As String) As String
        Dim lTemp As Long
        Dim sTemp As String
        '   Remove the protocol and subsequent characters
        lTemp = InStr(1, URL, "//", CompareMethod.Binary)
        If lTemp > 0 Then
            lTemp = lTemp + 2
        Else
            lTemp = 1
        End If
        URL = Mid$(URL, lTemp, Len(URL) - (lTemp - 1))

        '   Find the next occurence of the / character
        lTemp = InStr(1, URL, "/", CompareMethod.Binary)

        If lTemp = 0 Then
            GetUrl = "/"
        Else
            GetUrl = Mid$(URL, lTemp)
        End If

    End Function


End Class
