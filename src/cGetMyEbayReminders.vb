''' <summary>
''' Requests My eBay buying and selling reminders through the SDK with the shared Context, which
''' must be set first, and returns the raw response. MaxPages and ReturnAllResults only hold values
''' that this call does not use.
''' </summary>
Public Class cGetMyEbayReminders

    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public m_maxpages As Integer = 10
    Public m_returnall As Boolean = True

    Property ReturnAllResults()
        Get
            Return m_returnall
        End Get
        Set(ByVal Value)
            m_returnall = Value
        End Set
    End Property

    Property MaxPages()
        Get
            Return m_maxpages
        End Get
        Set(ByVal Value)
            m_maxpages = Value
        End Set
    End Property

    Public Function GetMyEbayReminders(ByVal Buying As Boolean, ByVal Selling As Boolean) As eBay.Service.Core.Soap.GetMyeBayRemindersResponseType
        Try

            Dim apiCall As New eBay.Service.Call.GetMyeBayRemindersCall(Context)
            ' Each flag decides whether that reminder section is included, and any exception
            ' yields Nothing.
            apiCall.SellingReminders.Include = Selling
            apiCall.BuyingReminders.Include = Buying
            apiCall.GetMyeBayReminders()
            Return apiCall.ApiResponse
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
