' Pulls the current user's buying lists (watching, bidding, won, lost) through the eBay SDK,
' mirrors them into local database tables, and answers count queries from those tables.
' GetMyEBayBuying makes one GetMyeBayBuying call and hands each non-empty list to AddToDB or
' AddToDBWon; it then records sync times. The Get... count functions only read WatchList, BidList,
' LostList, WonItems and Items back through the shared ADO connection cnn, filtered by
' CurrentUserID. Every write goes through the class's single cDatabase instance: a field set is
' built with UpdateInit and UpdateAdd and then written, so these sequences must not interleave.
' The Get...Running flags are raised for the length of each API call and lowered whether it
' succeeds or throws.
#Region " Imports "
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports eBay.Service.Util
Imports eBay.Service.Core.Sdk
Imports System.Runtime.InteropServices
Imports ADODB
#End Region

Public Class cGetMyeBayBuying
    ''' <summary>
    ''' The one cDatabase helper shared by every write in this class. Each write sequence starts
    ''' with UpdateInit, adds fields, and ends with a single write call, so two sequences running at
    ''' once on this instance would mix their fields.
    ''' </summary>
    Private cDB As New cDatabase
    ''' <summary>
    ''' Must be set before ReturnMyeBayBuying or GetMyEBayBuying runs, because it is passed as-is to
    ''' every GetMyeBayBuyingCall they create.
    ''' </summary>
    Public Context As ApiContext

    ''' <summary>
    ''' Selects which membership table AddToDB checks and fills. Won only routes an entry to
    ''' AddToDBWon, which tests for it again.
    ''' </summary>
    Private Enum BuyingType
        Watching = 1
        Bidding = 2
        Won = 3
        Lost = 4
    End Enum

    Public Structure WonType
        Dim CheckoutStatus As String
    End Structure
    ''' <summary>
    ''' Raw SDK results from one call, as returned by ReturnMyeBayBuying with no database writes.
    ''' Any field can be Nothing when that list was absent or the call failed.
    ''' </summary>
    Public Structure eBayBuyingType
        Dim Watch As PaginatedItemArrayType
        Dim Bid As PaginatedItemArrayType
        Dim Won As PaginatedOrderTransactionArrayType
        Dim Lost As PaginatedItemArrayType
        Dim SecondChance As ItemTypeCollection
    End Structure
    ''' <summary>
    ''' Returns the seconds from now until the item's stored EndTime in Items, or -1 when no Items
    ''' row has that id. Both sides are UTC, because AddToDB stores EndTime after ToUniversalTime.
    ''' Example: an EndTime of 12:05:00 UTC read at 12:00:00 UTC gives 300, and an item that ended
    ''' two minutes ago gives -120.
    ''' </summary>
    Public Shared Function GetTimeLeftItemSeconds(ByVal itemid As String) As Long
        Dim TimeLeft As Long = -1
        Dim EndTime As DateTime
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        ' Single quotes in the id are doubled so that the value stays inside the SQL string
        ' literal.
        Dim SQLstr As String = "Select * from Items where itemId='" & Replace(itemid, "'", "''") & "'"
        rs.Open(SQLstr)

        If Not rs.EOF Then
            EndTime = rs.Fields("EndTime").Value
        Else
            rs.Close()
            Return TimeLeft
        End If
        rs.Close()
        TimeLeft = DateDiff(DateInterval.Second, Now.ToUniversalTime, EndTime)

        Return TimeLeft
    End Function
    ''' <summary>
    ''' Syncs the in-memory ClosingSoonCol with the user's active bids that end within the next 310
    ''' minutes. It returns only how many entries were newly added. Example: at 10:00 UTC, a bid
    ''' ending at 14:30 UTC is added and counted on the first call; on the next call it is already
    ''' in the collection and adds 0.
    ''' </summary>
    Public Shared Function GetItemsEndingSoon() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        Dim ele As ClosingSoonType
        ' The index advances only when nothing is removed. Collection indexes are 1-based and
        ' Remove shifts every later item down one place, so incrementing after a removal would
        ' skip the item that moved into slot x.
        Dim x As Integer = 1
        'clean out any items no longer closing soon
        While x <= ClosingSoonCol.Count
            ele = CType(ClosingSoonCol.Item(x), ClosingSoonType)
            ' Entries whose end time has passed, compared in UTC, are dropped. Entries still in
            ' the future stay, even if their bid is no longer in BidList.
            If ele.EndTime < Now.ToUniversalTime Then
                ClosingSoonCol.Remove(x)
            Else
                x += 1
            End If
        End While

        SQLstr = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        ' The backslashes make Format emit a literal slash and colon instead of culture-specific
        ' separators. The #-delimited date literal is therefore always month/day/year with 24-hour
        ' time.
        SQLstr = SQLstr & " AND (Endtime > #" & Format(System.DateTime.Now.ToUniversalTime, "MM\/dd\/yyyy HH\:mm\:ss") & "#) "
        ' The upper bound is 310 minutes (5 hours 10 minutes) after the current UTC time. With now
        ' at 10:00 UTC, the query keeps bids ending after 10:00 and before 15:10.
        SQLstr = SQLstr & " AND (Endtime < #" & Format(DateAdd(DateInterval.Minute, 310, System.DateTime.Now.ToUniversalTime), "MM\/dd\/yyyy HH\:mm\:ss") & "#) "
        SQLstr = SQLstr & " Order by Endtime"
        rs.Open(SQLstr)

        If Not rs.EOF Then
            total = rs.RecordCount
        End If

        Dim counter As Integer = 0
        While Not rs.EOF
            ' Both tables in the join return an itemid column, so it is qualified as Items.itemid.
            ' That same id is the collection key, which is what Contains checks.
            If Not ClosingSoonCol.Contains(rs.Fields("Items.itemid").Value) Then
                'Add to collection 
                Dim obj As New ClosingSoonType
                ' New entries start with Displayed set to False.
                obj.Displayed = False
                obj.EndTime = rs.Fields("EndTime").Value
                obj.ItemId = rs.Fields("Items.itemid").Value
                ClosingSoonCol.Add(obj, rs.Fields("Items.itemid").Value)
                counter = counter + 1
            End If
            rs.MoveNext()
        End While

        rs.Close()
        Return counter
    End Function
    ''' <summary>
    ''' Counts the user's won rows from the last month whose PaymentStatus is exactly NotPaid. The
    ''' query and loop match GetNumberWaitingCheckoutItems and GetNumberWaitingForItems, and only
    ''' the returned tally differs, so a change to the status names or the window belongs in all
    ''' three.
    ''' </summary>
    Public Function GetNumberUnpaidItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        ' Rows with an empty PaymentStatus are filtered out in SQL and never reach the tallies.
        SQLstr = "Select * from WonItems where UserId=" & CurrentUserID.ToString & " and PaymentStatus <> ''"
        ' The window starts one calendar month before the local current time. DateAdd clamps the
        ' day, so a run on 31 March gives a cutoff of 28 or 29 February.
        SQLstr = SQLstr & " AND PurchaseDate > #" & DateToDBShort(DateAdd(DateInterval.Month, -1, Now)) & "#"
        rs.Open(SQLstr)
        Dim PaymentStat As String
        Dim Unpaid As Integer = 0
        Dim MarkedPaid As Integer = 0
        Dim SeePayPal As Integer = 0
        Dim WaitingCheckout As Integer = 0
        Dim Total1 As Integer = 0
        While Not rs.EOF
            ' A status that matches none of the checks below counts only toward Total1.
            PaymentStat = rs.Fields("PaymentStatus").Value
            If PaymentStat = "BuyerHasNotCompletedCheckout" Then
                WaitingCheckout += 1
            End If
            If PaymentStat = "NotPaid" Then
                Unpaid += 1
            End If
            If PaymentStat = "MarkedAsPaid" Then
                MarkedPaid += 1
            End If
            If PaymentStat = "Paid" Or PaymentStat = "PaidWithPayPal" Then
                SeePayPal += 1
            End If
            Total1 += 1
            rs.MoveNext()
        End While
        rs.Close()
        Return Unpaid
    End Function
    ''' <summary>
    ''' Runs the same scan as GetNumberUnpaidItems but returns the rows whose status is
    ''' BuyerHasNotCompletedCheckout.
    ''' </summary>
    Public Function GetNumberWaitingCheckoutItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        SQLstr = "Select * from WonItems where UserId=" & CurrentUserID.ToString & " and PaymentStatus <> ''"
        SQLstr = SQLstr & " AND PurchaseDate > #" & DateToDBShort(DateAdd(DateInterval.Month, -1, Now)) & "#"
        rs.Open(SQLstr)
        Dim PaymentStat As String
        Dim Unpaid As Integer = 0
        Dim MarkedPaid As Integer = 0
        Dim SeePayPal As Integer = 0
        Dim WaitingCheckout As Integer = 0
        Dim Total1 As Integer = 0
        While Not rs.EOF
            PaymentStat = rs.Fields("PaymentStatus").Value
            If PaymentStat = "BuyerHasNotCompletedCheckout" Then
                WaitingCheckout += 1
            End If
            If PaymentStat = "NotPaid" Then
                Unpaid += 1
            End If
            If PaymentStat = "MarkedAsPaid" Then
                MarkedPaid += 1
            End If
            If PaymentStat = "Paid" Or PaymentStat = "PaidWithPayPal" Then
                SeePayPal += 1
            End If
            Total1 += 1
            rs.MoveNext()
        End While
        rs.Close()
        Return WaitingCheckout
    End Function
    ''' <summary>
    ''' Runs the same scan as GetNumberUnpaidItems but returns rows that are paid or marked as paid:
    ''' MarkedAsPaid plus the two paid statuses. Example: two MarkedAsPaid rows, one Paid row and
    ''' one NotPaid row give 3.
    ''' </summary>
    Public Function GetNumberWaitingForItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        SQLstr = "Select * from WonItems where UserId=" & CurrentUserID.ToString & " and PaymentStatus <> ''"
        SQLstr = SQLstr & " AND PurchaseDate > #" & DateToDBShort(DateAdd(DateInterval.Month, -1, Now)) & "#"
        rs.Open(SQLstr)
        Dim PaymentStat As String
        Dim Unpaid As Integer = 0
        Dim MarkedPaid As Integer = 0
        Dim SeePayPal As Integer = 0
        Dim WaitingCheckout As Integer = 0
        Dim Total1 As Integer = 0
        While Not rs.EOF
            PaymentStat = rs.Fields("PaymentStatus").Value
            If PaymentStat = "BuyerHasNotCompletedCheckout" Then
                WaitingCheckout += 1
            End If
            If PaymentStat = "NotPaid" Then
                Unpaid += 1
            End If
            If PaymentStat = "MarkedAsPaid" Then
                MarkedPaid += 1
            End If
            If PaymentStat = "Paid" Or PaymentStat = "PaidWithPayPal" Then
                SeePayPal += 1
            End If
            Total1 += 1
            rs.MoveNext()
        End While
        rs.Close()
        Return MarkedPaid + SeePayPal
    End Function
    ''' <summary>
    ''' Counts the user's LostList entries joined to Items whose EndTime falls after one month
    ''' before now. A LostList row with no matching Items row drops out of the join and is not
    ''' counted.
    ''' </summary>
    Public Function GetNumberLostItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        SQLstr = "Select * from LostList,Items where UserId=" & CurrentUserID.ToString & " and LostList.ItemId=Items.ItemId"
        SQLstr = SQLstr & " AND EndTime > #" & DateToDBShort(DateAdd(DateInterval.Month, -1, Now)) & "#"
        rs.Open(SQLstr)
        If Not rs.EOF Then
            total = rs.RecordCount
        End If
        rs.Close()
        Return total
    End Function
    ''' <summary>
    ''' Counts won rows from the last month that carry an ItemId. AddToDBWon adds no ItemId to
    ''' order-level rows written without a transaction. A SQL comparison with NULL is never true, so
    ''' such rows are excluded whether the column is empty or NULL.
    ''' </summary>
    Public Function GetNumberWonItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        ' Unlike the payment counts, this cutoff keeps the time of day. A run at 14:30 on 15 March
        ' keeps rows after 15 February 14:30.
        SQLstr = "Select * from WonItems where UserId=" & CurrentUserID.ToString & " and ItemId <> '' and PurchaseDate > #" & Format(DateAdd(DateInterval.Month, -1, Now), "MM\/dd\/yyyy HH\:mm\:ss") & "#"
        rs.Open(SQLstr)
        If Not rs.EOF Then
            total = rs.RecordCount
        End If
        rs.Close()
        Return total
    End Function
    ''' <summary>
    ''' Counts active bids (EndTime still in the future, in UTC) whose stored high bidder differs
    ''' from the current user's name. AddToDB sets HighBidderUserId only when the listing reports a
    ''' high bidder. A NULL value makes the comparison unknown, so such rows are not counted.
    ''' </summary>
    Public Function GetNumberOutbidItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        SQLstr = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        SQLstr = SQLstr & " AND (Endtime > #" & Format(System.DateTime.Now.ToUniversalTime, "MM\/dd\/yyyy HH\:mm\:ss") & "#) "
        SQLstr = SQLstr & " AND (HighBidderUserId <> '" & Replace(CurrentUserName, "'", "''") & "') "
        SQLstr = SQLstr & " Order by Endtime"
        rs.Open(SQLstr)
        If Not rs.EOF Then
            total = rs.RecordCount
        End If
        rs.Close()
        Return total
    End Function

    ''' <summary>
    ''' Counts every active bid of the user, using the same join and UTC end-time filter as
    ''' GetNumberOutbidItems but no high-bidder test. For the same moment, it is therefore never
    ''' less than that count.
    ''' </summary>
    Public Function GetNumberBiddingItems() As Integer
        Dim total As Integer = 0
        Dim rs As New Recordset
        Dim SQLstr As String = ""
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        SQLstr = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        SQLstr = SQLstr & " AND (Endtime > #" & Format(System.DateTime.Now.ToUniversalTime, "MM\/dd\/yyyy HH\:mm\:ss") & "#) "
        SQLstr = SQLstr & " Order by Endtime"
        rs.Open(SQLstr)

        If Not rs.EOF Then
            total = rs.RecordCount
        End If
        rs.Close()
        Return total
    End Function

    Public Structure OutputType
        Dim TotalNumEntries As Integer
        Dim ErrorString As String
    End Structure
    ''' <summary>
    ''' Holds a flat snapshot of a listing's main fields, mixing plain strings and numbers with SDK
    ''' amount and collection types. ItemId and both category ids are held as Long.
    ''' </summary>
    Public Structure ShortItemType
        Dim BuyItNowPrice As AmountType
        Dim ItemId As Long
        Dim StartTime As DateTime
        Dim EndTime As DateTime
        Dim ViewItemURL As String
        Dim ListingType As String
        Dim GalleryURL As String
        Dim Quantity As Integer
        Dim QuantityAvailable As Integer
        Dim ReservePrice As AmountType
        Dim PrimaryCategory As Long
        Dim SecondaryCategory As Long
        Dim SellerUserId As String
        Dim BidCount As Integer
        Dim BidIncrement As AmountType
        Dim CurrentPrice As AmountType
        Dim HighBidderUserId As String
        Dim ListingStatus As String
        Dim QuantitySold As Integer
        Dim ReserveMetSpecified As Boolean
        Dim ReserveMet As Boolean
        Dim ShippingServiceOptions As ShippingServiceOptionsTypeCollection
        Dim ShippingType As String
        Dim ShipToLocations As StringCollection
        Dim SiteId As Integer
        Dim StartPrice As AmountType
        Dim SubTitle As String
        Dim Title As String
    End Structure
    ''' <summary>
    ''' The single Object parameter fits a thread-pool or timer callback. The state argument is
    ''' ignored, and the sync always starts with page 1.
    ''' </summary>
    Public Sub GetMyeBayBuyingWriteDB(ByVal state As Object)
        GetMyEBayBuying(1)
    End Sub

    Public Function GetWonInfo() As cGetMyeBayBuying.WonType
    End Function
    ''' <summary>
    ''' Fetches all buying lists with full detail and returns them unchanged, writing nothing to the
    ''' database. The Running flags are set just before the call and cleared in Finally, so they
    ''' drop even when the call throws. In that case the empty Catch lets the function end and
    ''' return a default eBayBuyingType whose fields are all Nothing.
    ''' </summary>
    Public Function ReturnMyeBayBuying(Optional ByVal PageNum As Integer = 1) As eBayBuyingType
        Dim api As New GetMyeBayBuyingCall(Context)

        Try
            api.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            GetWatchingRunning = True
            GetBuyingRunning = True
            GetWonRunning = True
            GetLostRunning = True
            api.GetMyeBayBuying()

            Dim buy As eBayBuyingType
            buy.Bid = api.BidListReturn
            buy.Lost = api.LostListReturn
            buy.Watch = api.WatchListReturn
            buy.SecondChance = api.SecondChanceOfferReturn
            buy.Won = api.WonListReturn

            Return buy
        Catch ex As Exception

        Finally
            GetWatchingRunning = False
            GetBuyingRunning = False
            GetWonRunning = False
            GetLostRunning = False
        End Try
    End Function

#Region " Get & Add Functions "
    ''' <summary>
    ''' Runs a full sync: one API call, then each list that exists and reports at least one entry is
    ''' written to the database. Watching, bidding and lost lists go to AddToDB, won entries go to
    ''' AddToDBWon, and second-chance offers are not stored. The Last times and SetLastUpdate run
    ''' only when no exception reaches the Catch; an API error is shown through MsgBox3 and skips
    ''' them. The function returns False on both paths.
    ''' </summary>
    Public Function GetMyEBayBuying(ByVal PageNum As Integer) As Boolean
        Dim api As New GetMyeBayBuyingCall(Context)
        Try
            api.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            GetWatchingRunning = True
            GetBuyingRunning = True
            GetWonRunning = True
            GetLostRunning = True
            api.GetMyeBayBuying()
            Dim structWatching As PaginatedItemArrayType = New PaginatedItemArrayType
            Dim structBidding As PaginatedItemArrayType = New PaginatedItemArrayType
            Dim structWon As PaginatedOrderTransactionArrayType = New PaginatedOrderTransactionArrayType
            Dim structLost As PaginatedItemArrayType = New PaginatedItemArrayType
            Dim structSC As PaginatedItemArrayType = New PaginatedItemArrayType
            ' The list is checked for Nothing first, so PaginationResult is read only when the
            ' list exists.
            If Not api.WatchListReturn Is Nothing Then
                If api.WatchListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                    structWatching = api.WatchListReturn
                    AddToDB(BuyingType.Watching, structWatching)
                End If
            End If
            ' The bid list must be written before the won and lost lists. AddToDBWon and AddToDB's
            ' Lost branch delete the matching BidList rows, so an item that appears as both a bid
            ' and a won or lost entry ends the sync without a BidList row.
            If Not api.BidListReturn Is Nothing Then
                If api.BidListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                    structBidding = api.BidListReturn
                    AddToDB(BuyingType.Bidding, structBidding)
                End If
            End If
            If Not api.WonListReturn Is Nothing Then
                If api.WonListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                    structWon = api.WonListReturn
                    AddToDBWon(BuyingType.Won, structWon)
                End If
            End If
            If Not api.LostListReturn Is Nothing Then
                If api.LostListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                    structLost = api.LostListReturn
                    AddToDB(BuyingType.Lost, structLost)
                End If
            End If

            ' These times are recorded in UTC and only after every list has been written.
            GetWatchingLastTime = Now.ToUniversalTime
            GetBuyingLastTime = Now.ToUniversalTime
            GetWonLastTime = Now.ToUniversalTime
            GetLostLastTime = Now.ToUniversalTime
            SetLastUpdate("GetBuying")
            SetLastUpdate("GetWatching")
        Catch ex As Exception
            ' The flags are cleared here and again after the Try, so they end False on every path.
            GetWatchingRunning = False
            GetBuyingRunning = False
            GetWonRunning = False
            GetLostRunning = False
            MsgBox2.MsgBox3(ex.Message, "cGetMyeBayBuying.GetMyeBayBuying", MsgBox2.MsgType.APIError)
        End Try
        GetWatchingRunning = False
        GetBuyingRunning = False
        GetWonRunning = False
        GetLostRunning = False
        Return False
    End Function
    ''' <summary>
    ''' Writes each won entry into WonList (one row per user and item or order), WonItems (status,
    ''' dates and totals) and, for orders, OrderList (links from an order to its items). An entry is
    ''' keyed by its Transaction when present, otherwise by its Order id, and an entry with neither
    ''' is skipped. Each element has its own Try, so a failing entry is reported and the loop moves
    ''' on.
    ''' </summary>
    Private Sub AddToDBWon(ByVal BuyType As BuyingType, ByVal PagItem As PaginatedOrderTransactionArrayType)
        Dim i, x As Integer
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        Dim SQLstr As String
        Dim WhereStr As String = ""
        For i = 0 To PagItem.OrderTransactionArray.Count - 1
            Try
                Dim ele As OrderTransactionType = PagItem.OrderTransactionArray(i)
                SQLstr = ""
                If BuyType = BuyingType.Won Then
                    ' The Transaction takes precedence. When both Transaction and Order are
                    ' present, WonList is looked up by ItemId.
                    If Not ele.Transaction Is Nothing Then
                        SQLstr = "Select * from WonList where "
                        WhereStr = "ItemId='" & Replace(ele.Transaction.Item.ItemID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString
                    Else
                        If Not ele.Order Is Nothing Then
                            If Not ele.Order.OrderID Is Nothing Then
                                SQLstr = "Select * from WonList where "
                                WhereStr = "OrderId='" & Replace(ele.Order.OrderID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString
                            End If
                        End If
                    End If
                    ' A won item is no longer an open bid, so this user's BidList row for it is
                    ' removed.
                    If Not ele.Transaction Is Nothing Then
                        cnn.Execute("Delete * from BidList where ItemId='" & Replace(ele.Transaction.Item.ItemID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString)
                    End If
                    ' SQLstr stays empty when the entry has neither a Transaction nor an Order id,
                    ' and that skips every write for the entry.
                    If SQLstr <> "" Then
                        SQLstr = SQLstr & WhereStr
                        rs.Open(SQLstr)
                        ' The WonList row is created only once. Later syncs find it and go
                        ' straight to the WonItems write.
                        If rs.EOF Then
                            'Add new item
                            cDB.UpdateInit()
                            cDB.UpdateAdd("UserId", CurrentUserID)
                            If Not ele.Transaction Is Nothing Then
                                cDB.UpdateAdd("ItemId", ele.Transaction.Item.ItemID.ToString)
                            Else
                                If Not ele.Order Is Nothing Then
                                    cDB.UpdateAdd("OrderId", ele.Order.OrderID.ToString)
                                End If
                            End If
                            cDB.CreateWrite("WonList")
                        End If
                        'Update the bid
                        cDB.UpdateInit()
                        ' Transaction fields are added first. When an Order is also present, the
                        ' block below adds CheckoutStatus, PaymentStatus, TotalPrice and
                        ' CurrencyId again for the same write.
                        If Not ele.Transaction Is Nothing Then
                            cDB.UpdateAdd("ItemId", ele.Transaction.Item.ItemID.ToString)
                            cDB.UpdateAdd("TransactionId", ele.Transaction.TransactionID)
                            If ele.Transaction.BuyerPaidStatusSpecified Then
                                cDB.UpdateAdd("PaymentStatus", ele.Transaction.BuyerPaidStatus.ToString)
                            End If
                            If ele.Transaction.Item.ListingDetails.EndTimeSpecified Then
                                ' PurchaseDate is the listing's end time in UTC. The one-month
                                ' windows in the count functions compare against it.
                                cDB.UpdateAdd("PurchaseDate", ele.Transaction.Item.ListingDetails.EndTime.ToUniversalTime.ToString)
                            End If
                            If Not ele.Transaction.Status Is Nothing Then
                                cDB.UpdateAdd("CheckoutStatus", ele.Transaction.Status.ToString)
                            End If
                            Dim shipDet As ShippingDetailsType = ele.Transaction.ShippingDetails
                            If Not ele.Transaction.TotalPrice Is Nothing Then
                                cDB.UpdateAdd("TotalPrice", ele.Transaction.TotalPrice.Value)
                                ' The currency is stored as the integer value of the SDK currency
                                ' enum.
                                cDB.UpdateAdd("CurrencyId", CInt(ele.Transaction.TotalPrice.currencyID))
                            End If
                            If ele.Transaction.ShippedTimeSpecified Then
                                cDB.UpdateAdd("ShippedDate", ele.Transaction.ShippedTime.ToUniversalTime.ToString)
                            End If
                            If ele.Transaction.QuantityPurchasedSpecified Then
                                cDB.UpdateAdd("QuantityPurchased", ele.Transaction.QuantityPurchased)
                            End If
                            If ele.Transaction.PaidTimeSpecified Then
                                cDB.UpdateAdd("PaidTime", ele.Transaction.PaidTime.ToString)
                            End If
                        End If
                        If Not ele.Order Is Nothing Then
                            cDB.UpdateAdd("OrderId", ele.Order.OrderID.ToString)
                            If Not ele.Order.CheckoutStatus Is Nothing Then
                                cDB.UpdateAdd("CheckoutStatus", ele.Order.CheckoutStatus.Status.ToString)
                                cDB.UpdateAdd("PaymentStatus", ele.Order.CheckoutStatus.eBayPaymentStatus.ToString)
                            End If
                            If ele.Order.OrderStatusSpecified Then
                                cDB.UpdateAdd("OrderStatus", ele.Order.OrderStatus.ToString)
                            End If
                            Dim shipDet As ShippingDetailsType = ele.Order.ShippingDetails
                            ' Total and Subtotal are read without a Nothing check. If either is
                            ' missing, the exception ends this entry in the outer Catch.
                            cDB.UpdateAdd("TotalPrice", ele.Order.Total.Value)
                            cDB.UpdateAdd("SubTotalPrice", ele.Order.Subtotal.Value)
                            cDB.UpdateAdd("CurrencyId", CInt(ele.Order.Total.currencyID))
                            If Not ele.Order.ShippingServiceSelected Is Nothing Then
                                cDB.UpdateAdd("ShippingCost", ele.Order.ShippingServiceSelected.ShippingServiceCost.Value)
                            End If
                            If Not ele.Order.SellerEmail Is Nothing Then
                                cDB.UpdateAdd("SellerEmail", ele.Order.SellerEmail)
                            End If
                        End If
                        'dispute status
                        cDB.UpdateAdd("DisputeId", 0)
                        ' UserId is added last, so it is included in the WonItems write that
                        ' follows, whichever branch runs.
                        cDB.UpdateAdd("UserId", CurrentUserID)
                        If Not ele.Order Is Nothing Then
                            ' The order-level row is matched on OrderId alone. The loop then
                            ' writes one OrderList row per item and one WonItems row per
                            ' transaction, and each of those writes starts a fresh field set with
                            ' UpdateInit.
                            cDB.UpdateOrCreateWrite("WonItems", " OrderId='" & Replace(ele.Order.OrderID.ToString, "'", "''") & "'")
                            For x = 0 To ele.Order.TransactionArray.Count - 1
                                cDB.UpdateInit()
                                cDB.UpdateAdd("OrderId", ele.Order.OrderID)
                                cDB.UpdateAdd("ItemId", ele.Order.TransactionArray(x).Item.ItemID)
                                cDB.UpdateAdd("TransactionId", ele.Order.TransactionArray(x).TransactionID)
                                ' OrderList is matched on both order and item, so re-syncing the
                                ' same order updates its links instead of adding duplicates.
                                cDB.UpdateOrCreateWrite("OrderList", " OrderId='" & Replace(ele.Order.OrderID, "'", "''") & "' and itemId='" & Replace(ele.Order.TransactionArray(x).Item.ItemID, "'", "''") & "'")
                                'Update transaction status
                                cDB.UpdateInit()
                                cDB.UpdateAdd("OrderId", ele.Order.OrderID)
                                cDB.UpdateAdd("ItemId", ele.Order.TransactionArray(x).Item.ItemID.ToString)
                                cDB.UpdateAdd("TransactionId", ele.Order.TransactionArray(x).TransactionID)
                                If ele.Order.TransactionArray(x).BuyerPaidStatusSpecified Then
                                    cDB.UpdateAdd("PaymentStatus", ele.Order.TransactionArray(x).BuyerPaidStatus.ToString)
                                End If
                                If Not ele.Order.TransactionArray(x).Status Is Nothing Then
                                    cDB.UpdateAdd("CheckoutStatus", ele.Order.TransactionArray(x).Status.ToString)
                                End If
                                Dim shipDet As ShippingDetailsType = ele.Order.TransactionArray(x).ShippingDetails
                                If Not ele.Order.TransactionArray(x).TotalPrice Is Nothing Then
                                    cDB.UpdateAdd("TotalPrice", ele.Order.TransactionArray(x).TotalPrice.Value)
                                    cDB.UpdateAdd("CurrencyId", CInt(ele.Order.TransactionArray(x).TotalPrice.currencyID))
                                End If
                                If ele.Order.TransactionArray(x).QuantityPurchasedSpecified Then
                                    cDB.UpdateAdd("QuantityPurchased", ele.Order.TransactionArray(x).QuantityPurchased)
                                End If
                                If ele.Order.TransactionArray(x).ShippedTimeSpecified Then
                                    cDB.UpdateAdd("ShippedDate", ele.Order.TransactionArray(x).ShippedTime.ToString)
                                End If

                                cDB.UpdateAdd("UserId", CurrentUserID)
                                If ele.Order.TransactionArray(x).PaidTimeSpecified Then
                                    cDB.UpdateAdd("PaidTime", ele.Order.TransactionArray(x).PaidTime.ToString)
                                End If
                                If ele.Order.TransactionArray(x).Item.ListingDetails.EndTimeSpecified Then
                                    cDB.UpdateAdd("PurchaseDate", ele.Order.TransactionArray(x).Item.ListingDetails.EndTime.ToUniversalTime.ToString)
                                End If
                                ' Per-transaction WonItems rows are matched on OrderId plus
                                ' TransactionId, separately from the order-level row written
                                ' above.
                                cDB.UpdateOrCreateWrite("WonItems", " OrderId='" & Replace(ele.Order.OrderID.ToString, "'", "''") & "' and TransactionId='" & Replace(ele.Order.TransactionArray(x).TransactionID, "'", "''") & "'")
                            Next
                        Else
                            ' Entries that have a Transaction but no Order are matched on ItemId.
                            cDB.UpdateOrCreateWrite("WonItems", " ItemId='" & Replace(ele.Transaction.Item.ItemID.ToString, "'", "''") & "'")
                        End If


                        ' Closes the WonList lookup opened above. The Close stays inside this If
                        ' because rs is opened only when SQLstr was set.
                        rs.Close()
                    End If
                End If
                ele = Nothing
            Catch ex As Exception
                ' Closes rs if an exception left it open. ADO raises an error when Open is called
                ' on an already open recordset, so this lets the next element reuse rs.
                If rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
                MsgBox2.MsgBox3(ex.Message, "cGetMyeBayBuying.AddToDBWon", MsgBox2.MsgType.DatabaseError)
            End Try
        Next

    End Sub
    ''' <summary>
    ''' For each listing, ensures a row in WatchList, BidList or LostList for the current user,
    ''' chosen by BuyType. It then creates or updates the listing's Items row, which is keyed by
    ''' ItemId alone and so is shared across users and lists. Each element has its own Try, so a
    ''' failure is reported and the next element is processed.
    ''' </summary>
    Private Sub AddToDB(ByVal BuyType As BuyingType, ByVal PagItem As PaginatedItemArrayType)
        Dim i As Integer
        Dim rs As New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenDynamic
        Dim SQLstr As String
        For i = 0 To PagItem.ItemArray.Count - 1
            Try
                Dim ele As ItemType = PagItem.ItemArray(i)
                If BuyType = BuyingType.Watching Then
                    SQLstr = "Select * from WatchList where ItemId='" & Replace(ele.ItemID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString
                    rs.Open(SQLstr)
                    If rs.EOF Then
                        'Add new item
                        cDB.UpdateInit()
                        cDB.UpdateAdd("UserId", CurrentUserID)
                        cDB.UpdateAdd("ItemId", ele.ItemID.ToString)
                        cDB.CreateWrite("WatchList")
                    End If
                    rs.Close()
                ElseIf BuyType = BuyingType.Bidding Then
                    SQLstr = "Select * from BidList where ItemId='" & Replace(ele.ItemID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString
                    rs.Open(SQLstr)
                    If rs.EOF Then
                        'Add new item
                        cDB.UpdateInit()
                        cDB.UpdateAdd("UserId", CurrentUserID)
                        cDB.UpdateAdd("ItemId", ele.ItemID.ToString)
                        cDB.CreateWrite("BidList")
                    End If
                    rs.Close()
                ElseIf BuyType = BuyingType.Lost Then
                    SQLstr = "Select * from LostList where ItemId='" & Replace(ele.ItemID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString
                    rs.Open(SQLstr)
                    If rs.EOF Then
                        'Add new item
                        cDB.UpdateInit()
                        cDB.UpdateAdd("UserId", CurrentUserID)
                        cDB.UpdateAdd("ItemId", ele.ItemID.ToString)
                        cDB.CreateWrite("LostList")
                    End If
                    rs.Close()
                    ' A lost item is no longer an open bid, so any BidList row for it is removed
                    ' after LostList is checked.
                    cnn.Execute("Delete * from BidList where ItemId='" & Replace(ele.ItemID.ToString, "'", "''") & "' and UserId=" & CurrentUserID.ToString)
                End If
                'Update the bid
                cDB.UpdateInit()
                ' IIf evaluates both branches before choosing, so each argument here must be safe
                ' to evaluate even when its Specified flag is False. A missing bid count is stored
                ' as -1.
                cDB.UpdateAdd("BidCount", IIf(ele.SellingStatus.BidCountSpecified, ele.SellingStatus.BidCount, -1))
                If Not ele.SellingStatus.BidIncrement Is Nothing Then
                    cDB.UpdateAdd("BidIncrement", ele.SellingStatus.BidIncrement.Value)
                End If
                If Not ele.BuyItNowPrice Is Nothing Then
                    cDB.UpdateAdd("BuyItNowPrice", ele.BuyItNowPrice.Value)
                End If
                If Not ele.SellingStatus.CurrentPrice Is Nothing Then
                    cDB.UpdateAdd("CurrentPrice", ele.SellingStatus.CurrentPrice.Value)
                    cDB.UpdateAdd("CurrencyId", CInt(ele.SellingStatus.CurrentPrice.currencyID))
                End If
                ' EndTime is stored in UTC, the basis for GetTimeLeftItemSeconds,
                ' GetItemsEndingSoon and the active-bid counts. SellingStatus and ListingDetails
                ' are read without checks, so if either is Nothing the outer Catch drops the item.
                cDB.UpdateAdd("EndTime", ele.ListingDetails.EndTime.ToUniversalTime.ToString)
                If Not ele.PictureDetails Is Nothing AndAlso Not ele.PictureDetails.GalleryURL Is Nothing Then
                    cDB.UpdateAdd("ThumbURL", ele.PictureDetails.GalleryURL)
                End If
                If Not ele.SellingStatus.HighBidder Is Nothing Then
                    cDB.UpdateAdd("HighBidderUserId", ele.SellingStatus.HighBidder.UserID)
                End If
                cDB.UpdateAdd("ItemId", ele.ItemID.ToString)
                cDB.UpdateAdd("ListingStatus", IIf(ele.SellingStatus.ListingStatusSpecified, ele.SellingStatus.ListingStatus.ToString, ""))
                cDB.UpdateAdd("ListingType", IIf(ele.ListingTypeSpecified, ele.ListingType.ToString, ""))

                If Not ele.PrimaryCategory Is Nothing Then
                    cDB.UpdateAdd("PrimaryCategory", ele.PrimaryCategory.CategoryID)
                End If
                If Not ele.SecondaryCategory Is Nothing Then
                    cDB.UpdateAdd("SecondaryCategory", ele.SecondaryCategory.CategoryID)
                End If

                cDB.UpdateAdd("SellerUserId", ele.Seller.UserID)
                cDB.UpdateAdd("PostalCode", ele.PostalCode)
                If Not ele.ShippingDetails Is Nothing Then
                    ' ShippingServiceOptions(0) throws when the options list is empty. The inner
                    ' Try reports that error, ShippingType is then skipped, and the rest of the
                    ' item is still written.
                    Try
                        cDB.UpdateAdd("ShippingCost", ele.ShippingDetails.ShippingServiceOptions(0).ShippingServiceCost.Value)
                        cDB.UpdateAdd("ShippingType", IIf(ele.ShippingDetails.ShippingTypeSpecified, ele.ShippingDetails.ShippingType.ToString, ""))
                    Catch ex As Exception
                        MsgBox2.MsgBox3(ex.Message, "cGetMyeBayBuying.AddToDB", MsgBox2.MsgType.DatabaseError)
                    End Try
                End If
                cDB.UpdateAdd("SiteId", CInt(ele.Site))
                If Not ele.StartPrice Is Nothing Then
                    cDB.UpdateAdd("StartPrice", ele.StartPrice.Value)
                End If
                If Not ele.SubTitle Is Nothing Then
                    cDB.UpdateAdd("SubTitle", ele.SubTitle)
                End If
                cDB.UpdateAdd("Title", ele.Title)
                If Not ele.ListingDetails.ViewItemURL Is Nothing Then
                    cDB.UpdateAdd("ItemURL", ele.ListingDetails.ViewItemURL)
                Else
                    ' When there is no ViewItemURL, MakeURL builds the link from the item id.
                    cDB.UpdateAdd("ItemURL", MakeURL(ele.ItemID))
                End If
                ' A fresh lookup decides between insert and update. A listing seen in two lists
                ' during one sync is therefore created once and then updated.
                SQLstr = "Select * from Items where ItemId='" & Replace(ele.ItemID.ToString, "'", "''") & "'"
                rs.Open(SQLstr)
                If rs.EOF Then
                    cDB.CreateWrite("Items")
                Else
                    cDB.UpdateWrite("Items", " ItemId='" & Replace(ele.ItemID.ToString, "'", "''") & "'")
                End If
                rs.Close()
                ele = Nothing
            Catch ex As Exception
                If rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
                MsgBox2.MsgBox3(ex.Message, "cGetMyeBayBuying.AddToDB2", MsgBox2.MsgType.DatabaseError)
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Adds a field to the pending cDB field set only when the value is not Nothing, so a Nothing
    ''' value leaves that column out of the write.
    ''' </summary>
    Private Sub AddItem(ByVal KeyName As String, ByVal KeyValue As Object)
        If Not KeyValue Is Nothing Then
            cDB.UpdateAdd(KeyName, KeyValue)
        End If
    End Sub
#End Region
End Class
