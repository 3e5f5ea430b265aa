''' <summary>
''' eBay's clock. Context is set on the class before GetOfficialTime() is called.
''' </summary>
Public Class GetOfficalTime
    Public Shared Context As eBay.Service.Core.Sdk.ApiContext

    ''' <summary>
    ''' eBay's time as local time; when eBay cannot be reached this machine's clock is used, so the
    ''' offset comes out 0.
    ''' </summary>
    Public Function GetOfficialTime() As Date
        Try
            Dim call1 As New eBay.Service.Call.GeteBayOfficialTimeCall(Context)
            Return call1.GeteBayOfficialTime().ToLocalTime
        Catch ex As Exception
            cLog.LogError("GeteBayOfficialTime " & ex.Message, cLog.LogPriorityType.NetworkError)
            Return Now
        End Try
    End Function
End Class
