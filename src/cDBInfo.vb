Imports ADODB
Imports eBay.Service.Core.Sdk
''' <summary>
''' Account details kept in the Users table.
''' </summary>
Public Class cDBInfo

    ''' <summary>
    ''' Points the context at the token and site of the stored account with this user name, as
    ''' InitializeDalriRa does for the current user. An unknown name leaves the context unchanged.
    ''' </summary>
    Public Shared Sub SetContext(ByVal Context As ApiContext, ByVal UserName As String)
        If Context Is Nothing Or UserName = "" Then Exit Sub
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select * from Users where UserName=?"
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, UserName.Length, UserName))
        Dim rs As Recordset = cmd.Execute()
        If Not rs.EOF Then
            If rs.Fields("Token").Value Is DBNull.Value Then
                Context.ApiCredential.eBayToken = ""
            ElseIf rs.Fields("Token").Value <> "UNSET" Then
                Context.ApiCredential.eBayToken = rs.Fields("Token").Value
            Else
                Context.ApiCredential.eBayToken = ""
            End If
            Context.ApiCredential.eBayAccount.UserName = rs.Fields("UserName").Value
            Context.Site = rs.Fields("SiteId").Value
        End If
        rs.Close()
    End Sub

End Class
