' Gathers data about a bidder through eBay SDK calls. Context must be set first, because
' VerifyBidder passes it on to fetch the bidder's items and user record. CheckBids then stores the
' item count and requests details for each item, and VerifyBidder returns True.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap

Public Class cVerifyBidder

    Public Context As ApiContext
    Private Items As ItemTypeCollection
    Private User As UserType

    Public p_WonItems As Integer = 0
    Public p_TotalItems As Integer = 0
    Public p_Frequency As Integer = 0


    Public Function VerifyBidder(ByVal userid As String) As Boolean
        Dim lGetBidderInfo As New cGetBidderList
        lGetBidderInfo.Context = Context
        Items = lGetBidderInfo.GetBidderInfo(userid)
        Dim lGetuser As New cGetUser
        lGetuser.Context = Context
        User = lGetuser.GetUser(userid)


        CheckBids()
        CheckUser()

        Return True
    End Function

    Private Sub CheckBids()
        Dim l_Item As ItemType
        Dim l_ItemNumber As String
        Dim lItemType As GetItemDetails.GetItemType
        p_TotalItems = Items.Count
        Dim lGetItemDetails As New GetItemDetails
        lGetItemDetails.Context = Context


        ' One GetItemDetails object is reused, and only its itemid changes between calls. Each
        ' result overwrites lItemType.
        For Each l_Item In Items
            l_ItemNumber = l_Item.ItemID
            lGetItemDetails.itemid = l_ItemNumber
            lItemType = lGetItemDetails.GetItemInfo()
        Next

    End Sub
    Private Sub CheckUser()


    End Sub

End Class
