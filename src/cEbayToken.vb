Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

''' <summary>
''' The current user's eBay token: when it expires, and removing it so the user signs in again.
''' </summary>
Public Class cEbayToken
    Public context As ApiContext

    ''' <summary>
    ''' Local time. A token eBay refuses counts as long expired; when eBay cannot be asked at all
    ''' the token is taken as still valid.
    ''' </summary>
    Public Function getTokenExpiryDate() As Date
        Try
            Dim apicall As New GetTokenStatusCall(context)
            Return apicall.GetTokenStatus().ExpirationTime.ToLocalTime
        Catch ex As ApiException
            Return Date.MinValue
        Catch ex As Exception
            cLog.LogError("getTokenExpiryDate " & ex.Message, cLog.LogPriorityType.NetworkError)
            Return Date.MaxValue
        End Try
    End Function

    ''' <summary>
    ''' Marks the current user's stored token UNSET, which GetUserInfo reads as no token.
    ''' </summary>
    Public Sub deleteToken()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "update Users set Token='UNSET' where UserID=?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        cmd.Execute()
    End Sub
End Class
