' Gets the contact details for a user linked to an item through the eBay API and returns them as a
' string.
Imports eBay.Service.Call
Public Class cGetUserContactDetails
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public Function GetUserContactDetails(ByVal ItemId As String, ByVal ContactId As String, ByVal RequesterId As String) As String
        Dim r As String = Nothing
        ' Any exception is ignored, and the caller then receives Nothing.
        Try
            Dim xapi As New GetUserContactDetailsCall(Context)
            r = xapi.GetUserContactDetails(ItemId, ContactId, RequesterId)
        Catch ex As Exception

        End Try
        Return r
    End Function
End Class
