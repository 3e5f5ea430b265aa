' Looks up an eBay user record by user id through the API's GetUser call.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Public Class cGetUser
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public Function GetUser(ByVal UserId As String) As UserType
        Dim rUserId As UserType = Nothing
        ' Exceptions are swallowed, so a returned Nothing is the only sign of a failed lookup.
        Try
            Dim xapi As New GetUserCall(Context)
            rUserId = xapi.GetUser(UserId)
        Catch ex As Exception

        End Try
        Return rUserId
    End Function
End Class
