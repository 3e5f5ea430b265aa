' Replaces eBay's .NET SDK for this program (DalriRa): the context, credentials, logging, exception
' and call base that the program's files use. Calls run against the in-process stand-in for eBay's
' server (StandIn.vb); no URL, key or token is checked against anything outside this machine.
Imports eBay.Service.Core.Soap

Namespace eBay.Service.Core.Sdk

    Public Class ApiAccount
        Public Property Developer As String
        Public Property Application As String
        Public Property Certificate As String
    End Class

    Public Class eBayAccount
        Public Property UserName As String
        Public Property Password As String
    End Class

    Public Class ApiCredential
        Public Property ApiAccount As New ApiAccount
        Public Property eBayAccount As New eBayAccount
        Public Property eBayToken As String
    End Class

    Public Class ApiContext
        Public Property ApiCredential As New ApiCredential
        Public Property SoapApiServerUrl As String
        Public Property SignInUrl As String
        Public Property EPSServerUrl As String
        Public Property Version As String
        Public Property Timeout As Integer
        Public Property Site As SiteCodeType
        Public Property ApiLogManager As ApiLogManager
    End Class

    Public MustInherit Class ApiLogger
        Public MustOverride Sub RecordMessage(ByVal message As String)
    End Class

    Public Class ApiLoggerCollection
        Inherits List(Of ApiLogger)
    End Class

    ''' <summary>Writes one line per call to a file; a file that cannot be written is skipped.</summary>
    Public Class FileLogger
        Inherits ApiLogger
        Private ReadOnly m_file As String
        Public Sub New(ByVal fileName As String, ByVal logApiMessages As Boolean, ByVal logSoapMessages As Boolean, ByVal logExceptions As Boolean)
            m_file = fileName
        End Sub
        Public Overrides Sub RecordMessage(ByVal message As String)
            Try
                IO.File.AppendAllText(m_file, DateTime.Now.ToString("s") & " " & message & Environment.NewLine)
            Catch
            End Try
        End Sub
    End Class

    Public Class ApiLogManager
        Public Property ApiLoggerList As New ApiLoggerCollection
        Public Property EnableLogging As Boolean
        Friend Sub Record(ByVal message As String)
            If Not EnableLogging Then Return
            For Each l As ApiLogger In ApiLoggerList
                l.RecordMessage(message)
            Next
        End Sub
    End Class

    ''' <summary>A failed call: Errors holds what the server answered.</summary>
    Public Class ApiException
        Inherits Exception
        Public Property Errors As New ErrorTypeCollection
        Public Sub New(ByVal message As String)
            MyBase.New(message)
            Errors.Add(New ErrorType With {.ShortMessage = message, .LongMessage = message, .ErrorCode = "1"})
        End Sub
        Public Sub New(ByVal messages As IEnumerable(Of String))
            MyBase.New(String.Join(" ", messages))
            For Each m As String In messages
                Errors.Add(New ErrorType With {.ShortMessage = m, .LongMessage = m, .ErrorCode = "1"})
            Next
        End Sub
    End Class

    ''' <summary>Base of every call class: context, detail levels, response and exception of the last call.</summary>
    Public MustInherit Class ApiCall
        Public Property ApiContext As ApiContext
        Public Property DetailLevelList As New DetailLevelCodeTypeCollection
        Public Property Timeout As Integer
        Public Property Site As SiteCodeType
        Public Property ApiException As ApiException
        Protected m_response As AbstractResponseType

        Public Sub New()
        End Sub

        Public Sub New(ByVal ApiContext As ApiContext)
            Me.ApiContext = ApiContext
            If ApiContext IsNot Nothing Then Site = ApiContext.Site
        End Sub

        Public ReadOnly Property ApiResponse As AbstractResponseType
            Get
                Return m_response
            End Get
        End Property

        Protected Overridable Function NewResponse() As AbstractResponseType
            Return New AbstractResponseType
        End Function

        ''' <summary>The user the token stands for (the stand-in hands tokens out per user name).</summary>
        Protected ReadOnly Property CallerID As String
            Get
                If ApiContext Is Nothing Then Return ""
                Dim c As ApiCredential = ApiContext.ApiCredential
                Dim u As String = StandIn.UserForToken(c.eBayToken)
                If u = "" Then u = c.eBayAccount.UserName
                Return If(u, "")
            End Get
        End Property

        ''' <summary>Runs one request against the stand-in server under its lock; a failure throws ApiException.</summary>
        Protected Function Exec(Of T)(ByVal body As Func(Of StandIn, T)) As T
            m_response = NewResponse()
            ApiException = Nothing
            Dim name As String = Me.GetType.Name
            Try
                Dim r As T = StandIn.Run(body)
                m_response.Ack = AckCodeType.Success
                m_response.Timestamp = DateTime.UtcNow
                Log(name & " Success")
                Return r
            Catch ex As ApiException
                m_response.Ack = AckCodeType.Failure
                m_response.Errors = ex.Errors
                ApiException = ex
                Log(name & " Failure: " & ex.Message)
                Throw
            End Try
        End Function

        Protected Sub Exec(ByVal body As Action(Of StandIn))
            Exec(Of Object)(Function(s)
                                body(s)
                                Return Nothing
                            End Function)
        End Sub

        Private Sub Log(ByVal message As String)
            If ApiContext IsNot Nothing AndAlso ApiContext.ApiLogManager IsNot Nothing Then ApiContext.ApiLogManager.Record(message)
        End Sub
    End Class

End Namespace
