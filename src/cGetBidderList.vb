''' <summary>
''' Fetches the items a user has bid on through the SDK's GetBidderListCall, using the shared
''' Context field, which must be set first. MaxPages and ReturnAllResults only store values in
''' public fields that the call here does not read.
''' </summary>
Public Class cGetBidderList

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

    Public Function GetBidderInfo(ByVal userid As String) As eBay.Service.Core.Soap.ItemTypeCollection
        ' Covers both active and ended items whose end time falls from 60 days ago to 30 days
        ' ahead; run on day 100, the window spans day 40 to day 130.
        Return GetBidderList(userid, False, DateAdd(DateInterval.Day, -60, Now), DateAdd(DateInterval.Day, 30, Now))
    End Function

    Public Function GetBidderList(ByVal UserId As String, ByVal ActiveItemsOnly As Boolean, ByVal EndTimeFrom As Date, ByVal EndTimeTo As Date) As eBay.Service.Core.Soap.ItemTypeCollection
        Try

            Dim apiCall As New eBay.Service.Call.GetBidderListCall(Context)
            ' Fine granularity is requested, and any exception yields Nothing.
            Return apiCall.GetBidderList(ActiveItemsOnly, EndTimeFrom, EndTimeTo, UserId, eBay.Service.Core.Soap.GranularityLevelCodeType.Fine)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
