' Keeps the signed-in user's eBay watch list in step with a local WatchList table, using the eBay
' SDK add and remove calls. Callers first queue item IDs in a shared collection with
' AddItemToWatchList or removeitemfromwatchlist. ProcessWatchList then drops the IDs the table
' already shows as watched, sends the rest to eBay and records them, while ProcessRemoveWatchList
' removes the queued IDs on eBay and flags their rows Removed. Context must be set before any API
' method runs, and both process methods empty the queue when they finish.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk


Public Class cWatchList
    ''' <summary>
    ''' Shared by every API call in this class, so all calls act for the same eBay account.
    ''' </summary>
    Public Shared Context As ApiContext
    ''' <summary>
    ''' Pending item IDs, filled one at a time by callers and consumed by ProcessWatchList or
    ''' ProcessRemoveWatchList.
    ''' </summary>
    Private Shared StoredItemIds As New StringCollection

    ''' <summary>
    ''' NumberAdded is the count of IDs sent when the call succeeds, not a count reported by eBay;
    ''' every field is zero when the call fails.
    ''' </summary>
    Public Structure WatchListOutType
        Public NumberAdded As Integer
        Public WatchListCount As Integer
        Public WatchListMaximum As Integer
    End Structure

    ''' <summary>
    ''' Sends an empty ID list with the remove-all flag set to True, so NumberAdded stays 0 even
    ''' when the call succeeds.
    ''' </summary>
    Public Shared Function RemoveAllFromWatchList() As WatchListOutType
        Dim wl As WatchListOutType
        Try
            Dim apiCall As New RemoveFromWatchListCall
            apiCall.ApiContext = Context

            Dim varible As VariationKeyType
            Dim varibleCol As VariationKeyTypeCollection = New VariationKeyTypeCollection
            varible = New VariationKeyType
            varibleCol.Add(varible)

            Try
                ' An API failure is swallowed here, and the caller only sees an all-zero result.
                apiCall.RemoveFromWatchList(New StringCollection, True, Nothing)
            Catch ex As Exception
                wl.NumberAdded = 0
                Return wl
            End Try

            wl.WatchListCount = apiCall.WatchListCount
            wl.WatchListMaximum = apiCall.WatchListMaximum

            Return wl
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cAddToWatchList.RemoveAllFromWatchList", MsgBox2.MsgType.APIError)
        End Try
    End Function

    ''' <summary>
    ''' Whether the call fails in the API or elsewhere, the result comes back with all fields zero.
    ''' </summary>
    Public Shared Function RemoveFromWatchList(ByVal ItemIDs As StringCollection) As WatchListOutType
        Dim wl As WatchListOutType
        Try
            Dim api As New RemoveFromWatchListCall
            api.ApiContext = Context

            Try
                api.RemoveFromWatchList(ItemIDs)
            Catch ex As Exception
                wl.NumberAdded = 0
                Return wl
            End Try

            wl.NumberAdded = ItemIDs.Count
            wl.WatchListCount = api.WatchListCount
            wl.WatchListMaximum = api.WatchListMaximum

            Return wl
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cAddToWatchList.RemoveFromWatchList", MsgBox2.MsgType.APIError)
        End Try
    End Function

    ''' <summary>
    ''' Removes the IDs on eBay and then flags the user's matching rows as Removed. The database is
    ''' touched only after the API call succeeds.
    ''' </summary>
    Public Shared Function RemoveFromWatchListWriteDB(ByVal ItemIDs As StringCollection) As WatchListOutType
        Dim wl As WatchListOutType
        Try
            Dim api As New RemoveFromWatchListCall
            api.ApiContext = Context
            Try
                api.RemoveFromWatchList(ItemIDs)
            Catch ex As Exception
                MsgBox2.MsgBox3(ex.Message, "cAddToWatchList.RemoveFromWatchListWriteDB", MsgBox2.MsgType.APIError)
                wl.NumberAdded = 0
                Return wl
            End Try
            wl.NumberAdded = ItemIDs.Count
            wl.WatchListCount = api.WatchListCount
            wl.WatchListMaximum = api.WatchListMaximum

            Dim db As New cDatabase
            For i = 0 To ItemIDs.Count - 1
                db.UpdateInit()
                db.UpdateAdd("Removed", True)
                ' Single quotes are doubled so the ID stays one SQL literal, for example ab'c
                ' becomes ab''c. The write result is not checked.
                Dim iresult As cDatabase.ResultType = db.UpdateWrite("WatchList", "userid=" & [Global].CurrentUserID.ToString & " AND itemid='" & Replace(ItemIDs(i).ToString, "'", "''") & "'")
            Next

            Return wl
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cAddToWatchList.RemoveFromWatchListWriteDB", MsgBox2.MsgType.DatabaseError)
        End Try
    End Function

    Public Shared Sub ClearItemWatchList()
        StoredItemIds.Clear()
    End Sub

    Public Shared Sub AddItemToWatchList(ByVal itemid As String)
        StoredItemIds.Add(itemid)
    End Sub

    ''' <summary>
    ''' StringCollection.Remove drops only the first matching entry, so a duplicate that was queued
    ''' twice stays once.
    ''' </summary>
    Public Shared Sub removeitemfromwatchlist(ByVal itemid As String)
        StoredItemIds.Remove(itemid)
    End Sub

    ''' <summary>
    ''' Uses an update-or-create write with Removed set to False, so a row that was removed earlier
    ''' becomes active again.
    ''' </summary>
    Private Shared Sub SaveItemsInDB()
        Dim db As New cDatabase

        For i = 0 To StoredItemIds.Count - 1
            db.UpdateInit()
            db.UpdateAdd("ItemID", StoredItemIds(i))
            db.UpdateAdd("UserID", [Global].CurrentUserID)
            db.UpdateAdd("Removed", False)
            db.UpdateOrCreateWrite("WatchList", "ItemId='" & Replace(StoredItemIds(i), "'", "''") & "' AND UserId=" & [Global].CurrentUserID.ToString)
        Next
    End Sub

    Public Shared Function ProcessWatchList()
        ' Passes the shared field ByRef, so StoredItemIds is replaced by the filtered collection.
        CheckItemsInWatchList(StoredItemIds)
        If StoredItemIds.Count > 0 Then
            ' NumberAdded is above zero only when the filtered list is not empty and the API call
            ' did not throw. The queue is cleared either way, so failed IDs are not retried.
            If AddToWatchList(StoredItemIds).NumberAdded > 0 Then
                SaveItemsInDB()
            End If
            ClearItemWatchList()
        End If
    End Function

    Public Shared Function ProcessRemoveWatchList()
        ' Unlike adding, the queue is not checked against the table first.
        If StoredItemIds.Count > 0 Then
            RemoveFromWatchListWriteDB(StoredItemIds)
            ClearItemWatchList()
        End If
    End Function

    Public Shared Function IsInWatchList(ByVal itemid As String) As Boolean
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' An EOF recordset means the user has no row for this item that is not flagged Removed.
        rs.Open("Select * from WatchList where Removed=false and userid=" & CurrentUserID.ToString & " and itemid='" & Replace(itemid, "'", "''") & "'")
        If rs.EOF Then
            IsInWatchList = False
        Else
            IsInWatchList = True
        End If
        rs.Close()
    End Function

    'keep only the items that are not yet in the watch list
    Private Shared Sub CheckItemsInWatchList(ByRef itemids As StringCollection)
        Dim col As New StringCollection
        Dim i As Integer = 0
        For i = 0 To itemids.Count - 1
            If IsInWatchList(itemids.Item(i).ToString) = False Then
                col.Add(itemids.Item(i).ToString)
            End If
        Next
        ' Reassigning the ByRef parameter replaces the caller's variable itself. Each item costs
        ' one database query.
        itemids = col
    End Sub

    Public Shared Function AddToWatchList(ByVal ItemIDs As StringCollection) As WatchListOutType
        Dim wl As WatchListOutType
        Try
            Dim api As New AddToWatchListCall
            api.ApiContext = Context

            Try
                api.AddToWatchList(ItemIDs, Nothing)
            Catch ex As Exception
                MsgBox2.MsgBox3(ex.Message, "cAddToWatchList.RemoveFromWatchListWriteDB", MsgBox2.MsgType.APIError)
                wl.NumberAdded = 0
                Return wl
            End Try

            ' When the API accepts the call, every ID sent is counted as added.
            wl.NumberAdded = ItemIDs.Count
            wl.WatchListCount = api.WatchListCount
            wl.WatchListMaximum = api.WatchListMaximum

            Return wl
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cAddToWatchList.AddToWatchList", MsgBox2.MsgType.DatabaseError)
        End Try
    End Function

End Class
