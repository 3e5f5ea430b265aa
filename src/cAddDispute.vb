''' <summary>
''' Opens a dispute for one item and transaction through the eBay AddDispute call on Context,
''' returning the new dispute ID, or an empty string when none comes back.
''' </summary>
Public Class cAddDispute

    Public Context As eBay.Service.Core.Sdk.ApiContext
    Public Function AddDispute(ByVal ItemId As String, ByVal TransactionId As String) As String
        Dim apiAddDispute As New eBay.Service.Call.AddDisputeCall(Context)
        apiAddDispute.TransactionID = TransactionId
        apiAddDispute.ItemID = ItemId

        apiAddDispute.AddDispute(0, 0, ItemId, TransactionId)

        If apiAddDispute.DisputeID IsNot Nothing Then
            Return apiAddDispute.DisputeID
        Else
            Return ""
        End If

    End Function
End Class
