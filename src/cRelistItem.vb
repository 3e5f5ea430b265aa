''' <summary>
''' Relists an item through the SDK and records the new item id against the original row in
''' Listings. The ItemId overload wraps the id in a bare ItemType and reports success as a
''' non-Nothing fee collection. The ItemType overload performs the call and the database write.
''' </summary>
Public Class cRelistItem

    Public Context As eBay.Service.Core.Sdk.ApiContext

    Private m_itemId As String = ""

    Public Function RelistItem(ByVal ItemId As String) As Boolean

        Dim Item As New eBay.Service.Core.Soap.ItemType
        Item.ItemID = ItemId
        Dim fees As eBay.Service.Core.Soap.FeeTypeCollection = RelistItem(Item)
        Return fees IsNot Nothing

    End Function

    Private Function SaveRelistedItemId(ByVal OriginalItemId As String, ByVal ItemId As String, ByVal fees As eBay.Service.Core.Soap.FeeTypeCollection) As Boolean
        '---------------------
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("RelistItemParentId", ItemId)
        ' Single quotes are doubled so the original id fits inside the quoted WHERE literal, and
        ' the new id goes into RelistItemParentId of that row.
        db.UpdateWrite("Listings", "ListingId='" & Replace(OriginalItemId, "'", "''") & "'")
        '---------------------
        db.UpdateInit()

    End Function


    Public Function RelistItem(ByVal Item As eBay.Service.Core.Soap.ItemType) As eBay.Service.Core.Soap.FeeTypeCollection

        ' Context is replaced with cContext.Context on every call, overriding any value the caller
        ' set.
        Context = cContext.Context

        Try
            Dim apiCall As New eBay.Service.Call.RelistItemCall(Context)
            Dim fees As eBay.Service.Core.Soap.FeeTypeCollection = apiCall.RelistItem(Item)
            Dim ItemId As String = apiCall.ItemID
            ' A database exception here is caught as well, so Nothing can be returned even though
            ' the relist went through.
            SaveRelistedItemId(Item.ItemID, ItemId, fees)
            Return fees
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Class
