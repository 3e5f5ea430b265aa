' Pulls a user's selling and buying summaries from eBay through the SDK's GetMyeBaySelling and
' GetMyeBayBuying calls and stores them in the local database. Context must be assigned before any
' call, since every request object is built from it. The selling path fetches a 28-day unsold list
' page by page and hands each page to two writers, each using its own cDatabase. The buying path
' sends the watch, bid and lost lists through AddToDB and the won list through AddToDBWon, which
' share the cDB staging buffer. Running flags and last-update times held outside the class mark
' when a fetch is in progress or last succeeded.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk


Public Class cGetMyeBaySelling

    ''' <summary>
    ''' Must be set before any public method is called; every SDK call object is created from it.
    ''' </summary>
    Public Context As ApiContext

    ''' <summary>
    ''' Shared by AddToDB and AddToDBWon; each write starts with UpdateInit so columns staged for
    ''' one row don't carry into the next.
    ''' </summary>
    Private cDB As cDatabase

    Sub New()
        cDB = New cDatabase
    End Sub


    ''' <summary>
    ''' The state argument is ignored, which lets this be passed as a callback taking one Object;
    ''' the fetch always starts at page 1.
    ''' </summary>
    Public Sub GetMyeBayBuyingWriteDB(ByVal state As Object)
        GetMyEBayBuying(1)
    End Sub

    ''' <summary>
    ''' GetSoldRunning stays raised for the whole paged fetch and is cleared in Finally, so it drops
    ''' even when a page fails; exceptions end here without any report.
    ''' </summary>
    Public Sub GetMyeBayUnsold(ByVal state As Object)
        GetSoldRunning = True
        Try
            GetMyeBayUnsoldWriteDB(1)
        Catch ex As Exception
        Finally
            GetSoldRunning = False
        End Try
    End Sub

    ''' <summary>
    ''' Requests unsold items from the last 28 days, one page per call, and recurses for the next
    ''' page. Example: with TotalNumberOfPages = 3, calls run for pages 1, 2 and 3, and the check
    ''' fails at 3. Any exception ends the chain silently, so later pages are skipped.
    ''' </summary>
    Private Sub GetMyeBayUnsoldWriteDB(Optional ByVal PageNum As Integer = 1)
        Dim apiCall As New GetMyeBaySellingCall(Context)
        apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
        apiCall.UnsoldList = New ItemListCustomizationType
        apiCall.UnsoldList.DurationInDays = 28
        apiCall.UnsoldList.Pagination = New PaginationType
        apiCall.UnsoldList.Pagination.PageNumber = PageNum
        Dim UnsoldList As PaginatedItemArrayType = Nothing
        Dim SoldList As PaginatedOrderTransactionArrayType = Nothing
        Try
            apiCall.GetMyeBaySelling()
            UnsoldList = apiCall.UnsoldListReturn

            SoldList = apiCall.SoldListReturn
            ' Both writers return at once on Nothing, so a missing list doesn't keep the other
            ' from being processed.
            WriteDBUnsoldList(UnsoldList)

            WriteDBSoldList(SoldList)

            ' Recursion continues only while the service reported a page count larger than the
            ' current page.
            If apiCall.UnsoldListReturn.PaginationResult.TotalNumberOfPagesSpecified AndAlso _
                    apiCall.UnsoldListReturn.PaginationResult.TotalNumberOfPages > PageNum Then
                GetMyeBayUnsoldWriteDB(PageNum + 1)
            End If


        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Only entries carrying an Order are read; transaction-only entries in the array are passed
    ''' over.
    ''' </summary>
    Private Sub WriteDBSoldList(ByVal SoldList As PaginatedOrderTransactionArrayType)
        If SoldList Is Nothing Then Exit Sub
        Dim SoldDB = New cDatabase
        For intA = 0 To SoldList.OrderTransactionArray.Count - 1
            If SoldList.OrderTransactionArray(intA).Order IsNot Nothing Then
                With SoldList.OrderTransactionArray(intA).Order
                    SoldDB.UpdateInit()
                    SoldDB.UpdateAdd("OrderId", .OrderID)
                    SoldDB.UpdateAdd("OrderStatus", .OrderStatus.ToString)

                    SoldDB.UpdateAdd("SubTotal", .Subtotal.Value)
                    ' Each transaction is staged with its parent's OrderID so the row can be
                    ' related back to its order.
                    For Each objOrderTransactionType As TransactionType In .TransactionArray
                        SoldDB.UpdateInit()
                        SoldDB.UpdateAdd("OrderId", SoldList.OrderTransactionArray(intA).Order.OrderID)
                        SoldDB.UpdateAdd("TransactionId", objOrderTransactionType.TransactionID)
                        SoldDB.UpdateAdd("ItemId", objOrderTransactionType.Item.ItemID)

                        SoldDB.UpdateAdd("TotalPrice", objOrderTransactionType.TotalPrice.Value)
                    Next
                End With
            End If
        Next
    End Sub

    ''' <summary>
    ''' Upserts one UnsoldItems row per non-null item, keyed by ItemId, holding the listed quantity
    ''' and the quantity still available.
    ''' </summary>
    Private Sub WriteDBUnsoldList(ByVal UnsoldList As PaginatedItemArrayType)
        If UnsoldList Is Nothing Then Exit Sub


        Dim UnsoldDB = New cDatabase
        Dim RecordsAffected As Integer

        For intA = 0 To UnsoldList.ItemArray.Count - 1
            If UnsoldList.ItemArray(intA) IsNot Nothing Then
                UnsoldDB.UpdateInit()
                UnsoldDB.UpdateAdd("ItemId", UnsoldList.ItemArray(intA).ItemID)
                UnsoldDB.UpdateAdd("OriginalQuantity", UnsoldList.ItemArray(intA).Quantity)
                UnsoldDB.UpdateAdd("QuantityRemaining", UnsoldList.ItemArray(intA).QuantityAvailable)
                ' The key passes through SqlQuote so an apostrophe in the ID can't end the string
                ' literal in the where clause.
                RecordsAffected = UnsoldDB.UpdateOrCreateWrite("UnsoldItems", "ItemId='" & _
                SqlQuote(UnsoldList.ItemArray(intA).ItemID) & "'").RecordsAffected
            End If
        Next


    End Sub

    ''' <summary>
    ''' Fetches one page of the selling summary and returns the active, sold and unsold lists
    ''' together without touching the database. On failure it returns Nothing, which for this
    ''' Structure gives a value whose three fields are all Nothing, so callers have to test the
    ''' fields rather than the result.
    ''' </summary>
    Public Function ReturnMyeBaySelling(Optional ByVal PageNum As Integer = 1) As SellingReturnType
        Dim RetVal As SellingReturnType
        Dim apiCall As New GetMyeBaySellingCall(Context)
        apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
        apiCall.UnsoldList = New ItemListCustomizationType
        apiCall.UnsoldList.DurationInDays = 28
        apiCall.UnsoldList.Pagination = New PaginationType
        apiCall.UnsoldList.Pagination.PageNumber = PageNum
        Try
            apiCall.GetMyeBaySelling()
            RetVal.Selling = apiCall.ActiveListReturn
            RetVal.Sold = apiCall.SoldListReturn
            RetVal.Unsold = apiCall.UnsoldListReturn

        Catch ex As Exception
            Return Nothing
        End Try

        Return RetVal

    End Function

    ''' <summary>
    ''' Fetches the buying summary in one request and writes each non-empty list. The four running
    ''' flags are set before the request and cleared on both the success and error paths. Last-run
    ''' times and SetLastUpdate are recorded only when no exception occurred.
    ''' </summary>
    Public Function GetMyEBayBuying(ByVal PageNum As Integer) As Boolean
        Dim PagingTypeOrder As PaginatedOrderTransactionArrayType
        Dim apiCall As New GetMyeBayBuyingCall(Context)
        Dim PagingTypeWatching As PaginatedItemArrayType
        Try
            apiCall.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            GetWatchingRunning = True
            GetBuyingRunning = True
            GetWonRunning = True
            GetLostRunning = True

            apiCall.GetMyeBayBuying()
            PagingTypeWatching = New PaginatedItemArrayType()
            Dim PagingTypeBid = New PaginatedItemArrayType()
            PagingTypeOrder = New PaginatedOrderTransactionArrayType()
            Dim PagingTypeLost As PaginatedItemArrayType = New PaginatedItemArrayType()
            Dim PagingTypeWon As PaginatedItemArrayType = New PaginatedItemArrayType()

            ' A list is written only when it exists and reports at least one entry; empty lists
            ' leave the database untouched.
            If Not apiCall.WatchListReturn Is Nothing AndAlso apiCall.WatchListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                PagingTypeWatching = apiCall.WatchListReturn
                AddToDB(BuyingType.Watching, PagingTypeWatching)
            End If
            If Not apiCall.BidListReturn Is Nothing AndAlso apiCall.BidListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                PagingTypeBid = apiCall.BidListReturn
                AddToDB(BuyingType.Bidding, PagingTypeBid)
            End If
            If Not apiCall.WonListReturn Is Nothing AndAlso apiCall.WonListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                ' The won list holds orders rather than items, so it goes through AddToDBWon.
                PagingTypeOrder = apiCall.WonListReturn
                AddToDBWon(BuyingType.Won, PagingTypeOrder)
            End If

            If Not apiCall.LostListReturn Is Nothing AndAlso apiCall.LostListReturn.PaginationResult.TotalNumberOfEntries > 0 Then
                PagingTypeLost = apiCall.LostListReturn
                AddToDB(BuyingType.Lost, PagingTypeLost)
            End If

            ' Stamps are taken in UTC and set only after all four lists were handled.
            GetWatchingLastTime = Now.ToUniversalTime
            GetBuyingLastTime = Now.ToUniversalTime
            GetWonLastTime = Now.ToUniversalTime
            GetLostLastTime = Now.ToUniversalTime
            SetLastUpdate("GetBuying")
            SetLastUpdate("GetWatching")
        Catch ex As Exception
            GetWatchingRunning = False
            GetBuyingRunning = False
            GetWonRunning = False
            GetLostRunning = False
            MsgBox2.MsgBox3(ex.Message(), "cGetMyeBayBuying.GetMyeBayBuying", MsgBox2.MsgType.APIError)
        End Try
        ' Reached after the Catch as well, since the Catch doesn't rethrow, so the flags end False
        ' on either path.
        GetWatchingRunning = False
        GetBuyingRunning = False
        GetWonRunning = False
        GetLostRunning = False
    End Function

    ''' <summary>
    ''' Adds a WonList row for the current user for each won entry not yet recorded. The key is the
    ''' transaction's item ID, or the order ID when the entry has only an Order; entries with
    ''' neither are skipped because TmpQuery stays empty. Each entry has its own Try, so one bad
    ''' entry is reported and the loop moves on.
    ''' </summary>
    Private Sub AddToDBWon(ByVal BuyType As BuyingType, ByVal PagItem As PaginatedOrderTransactionArrayType)
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        ' A static cursor is used and only EOF is checked to decide whether the user/item pair
        ' already exists.
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        For intA = 0 To PagItem.OrderTransactionArray.Count - 1
            Try
                With PagItem.OrderTransactionArray(intA)

                    Dim TmpQuery As String = ""

                    If BuyType = BuyingType.Won Then

                        If Not .Transaction Is Nothing Then
                            TmpQuery = "Select * from WonList where ItemId='" & SqlQuote(.Transaction.Item.ItemID.ToString()) & "' and UserId=" & CurrentUserID.ToString
                        ElseIf (Not .Order Is Nothing) AndAlso (Not .Order.OrderID Is Nothing) Then
                            TmpQuery = "Select * from WonList where ItemId='" & SqlQuote(.Order.OrderID.ToString()) & "' and UserId=" & CurrentUserID.ToString
                        End If


                        If TmpQuery <> "" Then
                            rs.Open(TmpQuery)
                            If rs.EOF Then
                                cDB.UpdateInit()
                                cDB.UpdateAdd("UserId", CurrentUserID)

                                If Not .Transaction Is Nothing Then
                                    cDB.UpdateAdd("ItemId", .Transaction.Item.ItemID.ToString)
                                ElseIf Not .Order Is Nothing Then
                                    cDB.UpdateAdd("ItemId", .Order.OrderID.ToString)
                                End If

                                cDB.CreateWrite("WonList", "")
                            End If
                            rs.Close()
                        End If
                    End If

                End With
            Catch ex As Exception
                ' Closes a recordset left open by the failure so the next iteration can Open it
                ' again.
                If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
                MsgBox2.MsgBox3(ex.Message(), "cGetMyeBayBuying.AddToDBWon", MsgBox2.MsgType.DatabaseError)
            End Try
        Next

    End Sub

    ''' <summary>
    ''' Records the current user's link to each item in the list table chosen by BuyType, then
    ''' inserts or updates the shared Items row with that item's listing details.
    ''' </summary>
    Private Sub AddToDB(ByVal BuyType As BuyingType, ByVal PagItem As PaginatedItemArrayType)

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim TmpQuery As String
        ' TotalNumberOfEntries counts entries across all pages while ItemArray holds only the
        ' returned page, so the loop exits at the array's end. Example: 30 total with 25 returned
        ' stops at index 25.
        For intA = 0 To PagItem.PaginationResult.TotalNumberOfEntries - 1
            Try
                If PagItem.ItemArray Is Nothing OrElse intA >= PagItem.ItemArray.Count Then Exit For
                With PagItem.ItemArray(intA)
                    ' Each list type checks for an existing UserId/ItemId pair first, so repeated
                    ' fetches don't duplicate link rows.
                    If BuyType = BuyingType.Watching Then
                        TmpQuery = "Select * from WatchList where ItemId='" & SqlQuote(.ItemID.ToString()) & "' and UserId=" & CurrentUserID.ToString
                        rs.Open(TmpQuery)
                        If rs.EOF Then
                            cDB.UpdateInit()
                            cDB.UpdateAdd("UserId", CurrentUserID)
                            cDB.UpdateAdd("ItemId", .ItemID.ToString)
                            cDB.CreateWrite("WatchList", "")
                        End If
                        rs.Close()
                    ElseIf BuyType = BuyingType.Bidding Then
                        TmpQuery = "Select * from BidList where ItemId='" & SqlQuote(.ItemID.ToString()) & "' and UserId=" & CurrentUserID.ToString
                        rs.Open(TmpQuery)
                        If rs.EOF Then
                            cDB.UpdateInit()
                            cDB.UpdateAdd("UserId", CurrentUserID)
                            cDB.UpdateAdd("ItemId", .ItemID.ToString)

                            cDB.CreateWrite("BidList", "")
                        End If
                        rs.Close()
                    ElseIf BuyType = BuyingType.Lost Then
                        TmpQuery = "Select * from LostList where ItemId='" & SqlQuote(.ItemID.ToString()) & "' and UserId=" & CurrentUserID.ToString
                        rs.Open(TmpQuery)
                        If rs.EOF Then
                            cDB.UpdateInit()
                            cDB.UpdateAdd("UserId", CurrentUserID)
                            cDB.UpdateAdd("ItemId", .ItemID.ToString)
                            cDB.CreateWrite("LostList", "")
                        End If
                        rs.Close()

                    End If

                    ' Resets the buffer so the UserId staged for the link insert isn't carried
                    ' into the Items write.
                    cDB.UpdateInit()
                    ' -1 marks a bid count the service didn't supply.
                    cDB.UpdateAdd("BidCount", IIf(.SellingStatus.BidCountSpecified, .SellingStatus.BidCount, -1))

                    ' Optional amounts are staged only when present; otherwise those columns are
                    ' left out of the write.
                    If Not .SellingStatus.BidIncrement Is Nothing Then
                        cDB.UpdateAdd("BidIncrement", .SellingStatus.BidIncrement.Value)
                    End If
                    If Not .BuyItNowPrice Is Nothing Then
                        cDB.UpdateAdd("BuyItNowPrice", .BuyItNowPrice.Value)
                    End If
                    If Not .SellingStatus.CurrentPrice Is Nothing Then
                        cDB.UpdateAdd("CurrentPrice", .SellingStatus.CurrentPrice.Value)
                        cDB.UpdateAdd("CurrencyId", CInt(.SellingStatus.CurrentPrice.currencyID))
                    End If
                    ' EndTime is stored as a UTC string.
                    cDB.UpdateAdd("EndTime", .ListingDetails.EndTime.ToUniversalTime.ToString)
                    If Not .PictureDetails Is Nothing AndAlso Not .PictureDetails.GalleryURL Is Nothing Then
                        cDB.UpdateAdd("ThumbURL", .PictureDetails.GalleryURL)
                    End If

                    If Not .SellingStatus.HighBidder Is Nothing Then
                        cDB.UpdateAdd("HighBidderUserId", .SellingStatus.HighBidder.UserID)
                    End If
                    cDB.UpdateAdd("ItemId", .ItemID.ToString)

                    cDB.UpdateAdd("ListingStatus", IIf(.SellingStatus.ListingStatusSpecified, .SellingStatus.ListingStatus.ToString, ""))
                    cDB.UpdateAdd("ListingType", IIf(.ListingTypeSpecified, .ListingType.ToString, ""))
                    If Not .PrimaryCategory Is Nothing Then
                        cDB.UpdateAdd("PrimaryCategory", .PrimaryCategory.CategoryID)
                    End If
                    If Not .SecondaryCategory Is Nothing Then
                        cDB.UpdateAdd("SecondaryCategory", .SecondaryCategory.CategoryID)
                    End If
                    cDB.UpdateAdd("SellerUserId", .Seller.UserID)

                    cDB.UpdateAdd("PostalCode", .PostalCode)
                    If Not .ShippingDetails Is Nothing Then
                        ' The inner Try covers shipping details without any service option: the
                        ' error is reported and the item is still written, just without shipping
                        ' columns.
                        Try
                            cDB.UpdateAdd("ShippingCost", .ShippingDetails.ShippingServiceOptions(0).ShippingServiceCost.Value)
                            cDB.UpdateAdd("ShippingType", IIf(.ShippingDetails.ShippingTypeSpecified, .ShippingDetails.ShippingType.ToString, ""))
                        Catch err As Exception
                            MsgBox2.MsgBox3(err.Message(), "cGetMyeBayBuying.AddToDB", MsgBox2.MsgType.DatabaseError)
                        End Try

                    End If

                    cDB.UpdateAdd("SiteId", CInt(.Site))
                    If Not .StartPrice Is Nothing Then
                        cDB.UpdateAdd("StartPrice", .StartPrice.Value)
                    End If
                    If Not .SubTitle Is Nothing Then
                        cDB.UpdateAdd("SubTitle", .SubTitle)
                    End If
                    cDB.UpdateAdd("Title", .Title)
                    ' Falls back to a URL built from the item ID when the listing gives none.
                    If Not .ListingDetails.ViewItemURL Is Nothing Then
                        cDB.UpdateAdd("ItemURL", .ListingDetails.ViewItemURL)
                    Else
                        cDB.UpdateAdd("ItemURL", MakeURL(.ItemID))
                    End If

                    ' Items is keyed by ItemId alone, so one row serves every user and list
                    ' referencing the item: inserted the first time, updated afterward.
                    TmpQuery = "Select * from Items where ItemId='" & SqlQuote(.ItemID.ToString()) & "'"
                    rs.Open(TmpQuery)
                    If rs.EOF Then
                        cDB.CreateWrite("Items", "")
                    Else
                        cDB.UpdateWrite("Items", " ItemId='" & SqlQuote(.ItemID.ToString()) & "'")
                    End If
                    rs.Close()

                End With
            Catch ex As Exception
                ' Same cleanup as in AddToDBWon; the failing item is reported and the loop
                ' continues with the next index.
                If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
                MsgBox2.MsgBox3(ex.Message(), "cGetMyeBayBuying.AddToDB2", MsgBox2.MsgType.DatabaseError)
            End Try
        Next
    End Sub


    ''' <summary>
    ''' Stages a column on the shared cDB buffer only when the value isn't Nothing.
    ''' </summary>
    Private Sub AddItem(ByVal KeyName As String, ByVal KeyValue As Object)
        If KeyValue IsNot Nothing Then
            cDB.UpdateAdd(KeyName, KeyValue)

        End If
    End Sub

    ''' <summary>
    ''' Doubles each single quote for use inside a SQL string literal; for example ab'c becomes
    ''' ab''c.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Selects which list table AddToDB and AddToDBWon write to.
    ''' </summary>
    Private Enum BuyingType
        Watching = 1
        Bidding = 2
        Won = 3
        Lost = 4
    End Enum

    Public Structure OutputType
        Dim TotalNumEntries As Integer
        Dim ErrorString As String
    End Structure

    ''' <summary>
    ''' Result shape of ReturnMyeBaySelling; Selling carries the active listings.
    ''' </summary>
    Public Structure SellingReturnType
        Dim Selling As PaginatedItemArrayType
        Dim Sold As PaginatedOrderTransactionArrayType
        Dim Unsold As PaginatedItemArrayType
    End Structure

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
End Class
