Option Strict Off


''' <summary>
''' Collects the current user's listings from the eBay API, keeps a Listings table in step with
''' them, stores buyer questions in a Messages table, and fetches bidders for listings that have
''' bids. GetSellerEventsWriteDB is the light path: it updates rows for recently changed items and,
''' if any item has no row, runs a full pass through GetSellerListWriteDB of a GetSellerList object.
''' GetSellerListWriteDB pages through the seller list into SellerListOut and then calls writeDB,
''' which inserts or updates one row per listing.
''' </summary>
Public Class cGetSellerEvents

    ''' <summary>
    ''' API session handed to every helper this class creates (GetItemDetails, GetMessages,
    ''' GetAllBidders) and to the eBay call objects, so it must be set before any public method
    ''' runs.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' One listing as read from GetSellerList; ErrorStr is filled only in element 0 when the paging
    ''' pass fails.
    ''' </summary>
    Public Structure SellerListType
        Public ErrorStr As String
        Public itemid As String
        Public Title As String
        Public CurrentPrice As Single
        Public CurrentPriceCurrency As Integer
        Public Quantity As Integer
        Public QuantitySold As Integer
        Public BidCount As Integer
        Public TimeLeft As String
        Public BestOfferEnabled As Boolean
        Public EndTime As DateTime
        Public WatchCount As Integer
        Public MessageCount As Integer

    End Structure

    ''' <summary>
    ''' Filled by GetSellerListWriteDB and then trimmed so its upper bound equals the number of
    ''' listings read, which is the count writeDB loops over.
    ''' </summary>
    Private SellerListOut() As SellerListType


    ''' <summary>
    ''' Page cap for the seller-list pass; at 200 entries a page the default of 10 reads at most
    ''' 2000 listings.
    ''' </summary>
    Public m_maxpages As Integer = 10
    ''' <summary>
    ''' When False the seller-list pass stops after the first page whatever MaxPages says.
    ''' </summary>
    Public m_returnall As Boolean = True
    ''' <summary>
    ''' Declared without a type, so under Option Strict Off it is Object and the setter converts the
    ''' value implicitly into the Boolean field.
    ''' </summary>
    Public Property ReturnAllResults()
        Get
            Return m_returnall
        End Get
        Set(ByVal value)
            m_returnall = value
        End Set
    End Property

    ''' <summary>
    ''' Also an Object property; assigning a value that cannot convert to Integer fails at run time
    ''' in the setter.
    ''' </summary>
    Public Property MaxPages()
        Get
            Return m_maxpages
        End Get
        Set(ByVal value)
            m_maxpages = value
        End Set
    End Property


    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, for example O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function


    ''' <summary>
    ''' For each listing, looks for a Listings row with that ListingID and the current user. If none
    ''' exists, it fetches full details from GetItemDetails and inserts a new row. Otherwise it
    ''' updates only the live figures held in the array.
    ''' </summary>
    Private Sub writeDB(ByVal SellerList() As SellerListType)

        Dim rs As New ADODB.Recordset
        ' The shared connection cnn is used both for the lookups and for the Execute calls.
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic


        Dim i As Integer
        Dim SQLstring As String
        Dim sqlWhat As String = ""
        Dim sqlVals As String = ""
        ' The caller trims the array so its upper bound equals the number of filled rows, so
        ' stopping at UBound - 1 visits exactly those rows; for 400 listings the array runs 0..400
        ' and the loop runs 0..399.
        For i = 0 To UBound(SellerList) - 1
            'Check to see if Unique


            SQLstring = "Select * from Listings where ListingID='" & SqlText(SellerList(i).itemid) & "' and UserID=" & CurrentUserID.ToString
            ' Reopened on every pass, which is why the Finally below must close it; ADO will not
            ' open a recordset that is still open.
            rs.Open(SQLstring)
            Try
            If rs.EOF Then
                ' A new listing costs one extra API call per item, because the seller list lacks
                ' fields such as start, reserve and Buy It Now prices and charity details.
                Dim itemdetail As New GetItemDetails
                itemdetail.Context = Context
                itemdetail.itemid = SellerList(i).itemid
                Dim GetItemInfo As GetItemDetails.GetItemType = itemdetail.GetItemInfo
                ' Column names and values are built in two parallel strings that are joined at the
                ' end, so each column added here needs a matching value at the same position.
                sqlWhat = "INSERT INTO Listings ("
                sqlVals = " VALUES ("
                sqlWhat = sqlWhat & "[UserID],"
                sqlVals = sqlVals & "" & CurrentUserID.ToString & ","
                sqlWhat = sqlWhat & "[ListingID],"
                sqlVals = sqlVals & "'" & SqlText(SellerList(i).itemid) & "',"
                sqlWhat = sqlWhat & "[StartPrice],"
                ' Invariant culture keeps a period as the decimal separator, so the SQL number
                ' stays valid on locales that write decimals with a comma.
                sqlVals = sqlVals & "" & GetItemInfo.StartPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                sqlWhat = sqlWhat & "[CurrentPrice],"
                sqlVals = sqlVals & "" & GetItemInfo.CurrentPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                sqlWhat = sqlWhat & "[CurrencyId],"
                sqlVals = sqlVals & "" & GetItemInfo.CurrentPriceCurrency & ","
                sqlWhat = sqlWhat & "[BidCount],"
                sqlVals = sqlVals & "" & GetItemInfo.BidCount & ","
                sqlWhat = sqlWhat & "[MessageCount],"
                sqlVals = sqlVals & "" & SellerList(i).MessageCount & ","
                sqlWhat = sqlWhat & "[WatchCount],"
                sqlVals = sqlVals & "" & SellerList(i).WatchCount & ","
                sqlWhat = sqlWhat & "[ReservePrice],"
                sqlVals = sqlVals & "" & GetItemInfo.ReservePrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                sqlWhat = sqlWhat & "[BuyItNowPrice],"
                sqlVals = sqlVals & "" & GetItemInfo.BuyItNowPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                sqlWhat = sqlWhat & "[DonateToCharity],"
                sqlVals = sqlVals & "" & GetItemInfo.Charity.DonateToCharity & ","
                sqlWhat = sqlWhat & "[DonateToCharityName],"
                sqlVals = sqlVals & "'" & SqlText(GetItemInfo.Charity.DonateToCharityName) & "',"
                sqlWhat = sqlWhat & "[DonateCharityPercentage],"
                sqlVals = sqlVals & "" & GetItemInfo.Charity.DonateCharityPercentage & ","
                sqlWhat = sqlWhat & "[Duration],"
                sqlVals = sqlVals & "" & GetItemInfo.Duration & ","
                sqlWhat = sqlWhat & "[PrivateListing],"
                sqlVals = sqlVals & "" & GetItemInfo.PrivateListing & ","
                sqlWhat = sqlWhat & "[ListingTime],"
                ' Start and end times are converted to UTC before they are quoted, matching the
                ' UTC EndTime kept in the array.
                sqlVals = sqlVals & "'" & CDate(GetItemInfo.StartTime).ToUniversalTime & "',"
                sqlWhat = sqlWhat & "[EndTime],"
                sqlVals = sqlVals & "'" & CDate(GetItemInfo.EndTime).ToUniversalTime & "',"
                sqlWhat = sqlWhat & "[Quantity],"
                sqlVals = sqlVals & "" & GetItemInfo.Quantity & ","
                sqlWhat = sqlWhat & "[QuantitySold],"
                sqlVals = sqlVals & "" & GetItemInfo.QuantitySold & ","
                sqlWhat = sqlWhat & "[Title],"
                sqlVals = sqlVals & "'" & removebadchars(GetItemInfo.Title) & "',"
                sqlWhat = sqlWhat & "[SubTitle])"
                sqlVals = sqlVals & "'" & removebadchars(GetItemInfo.Subtitle) & "')"

                SQLstring = sqlWhat & sqlVals
                Dim ra
                cnn.Execute(SQLstring, ra)

            Else

                ' An existing row gets only the fields that change while a listing runs; the fixed
                ' details written on insert are left as they are.
                SQLstring = "Update Listings set "
                SQLstring = SQLstring & "CurrentPrice=" & SellerList(i).CurrentPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                SQLstring = SQLstring & "BidCount=" & SellerList(i).BidCount.ToString & ","
                SQLstring = SQLstring & "WatchCount=" & SellerList(i).WatchCount.ToString & ","
                SQLstring = SQLstring & "QuantitySold=" & SellerList(i).QuantitySold.ToString & ","
                SQLstring = SQLstring & "EndTime='" & SellerList(i).EndTime & "',"
                SQLstring = SQLstring & "MessageCount=" & SellerList(i).MessageCount.ToString & " where ListingID='" & SqlText(SellerList(i).itemid) & "'"
                Dim ra
                cnn.Execute(SQLstring, ra)
            End If
            Finally
                ' Runs even when an insert or update throws, so the recordset is closed before the
                ' next iteration opens it again.
                rs.Close()
            End Try

            ' Bidders are fetched only once the listing row is written, and only when the listing
            ' has at least one bid.
            If SellerList(i).BidCount > 0 Then
                Dim getbidders As New GetAllBidders
                getbidders.Context = Context
                getbidders.GetBidders(SellerList(i).itemid)
            End If

        Next

        ' Recorded only after every listing is written; GetSellerEventsWriteDB reads this marker
        ' through LastCall to size its next time window.
        SetLastUpdate("GetSelling")
        GetSoldLastTime = Now()

    End Sub

    ''' <summary>
    ''' Full refresh pass. It pages through GetSellerList for listings ending within the next 10
    ''' days, copies each item into SellerListOut, and stores questions for active listings that
    ''' have unanswered ones. It then writes everything through writeDB. The state argument is not
    ''' used; the signature fits a callback that takes one object.
    ''' </summary>
    Sub GetSellerListWriteDB(ByVal state As Object)
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic


        Dim sqlstring As String

        Dim sqlWhat As String = ""
        Dim sqlVals As String = ""
        ' Shared flag set for the whole pass and cleared on both the success and error paths.
        GetSellingRunning = True

        Dim CurrentPage As Integer = 1
        Dim StartNewSellerList As Boolean = True
        Try
            Dim getsellerlist As New eBay.Service.Call.GetSellerListCall(Context)
            getsellerlist.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
            getsellerlist.Pagination = New eBay.Service.Core.Soap.PaginationType
            Dim row As Integer = 0
            Do
                getsellerlist.Pagination.PageNumber = CurrentPage
                ' Page size and filter are set again on each loop; only PageNumber changes between
                ' requests.
                getsellerlist.Pagination.EntriesPerPage = 200
                getsellerlist.UserID = CurrentUserName
                ' The window runs from now to ten days ahead, so only listings ending in that span
                ' are returned.
                getsellerlist.EndTimeFilter = New eBay.Service.Core.Soap.TimeFilter(Now, Now.AddDays(10))


                Dim Itemcollection As eBay.Service.Core.Soap.ItemTypeCollection = getsellerlist.GetSellerList

                If StartNewSellerList = True Then
                    ' Initailize Seller List
                    StartNewSellerList = False
                    ' Sized from the total entry count in the first response, which gives one slot
                    ' more than the total, because ReDim takes an upper bound; 450 entries give
                    ' indices 0..450.
                    ReDim SellerListOut(getsellerlist.ApiResponse.PaginationResult.TotalNumberOfEntries)
                End If


                ' Created once per page and reused for every item on it; only the item id changes
                ' between calls.
                Dim getMessages As New GetMessages
                getMessages.Context = Context

                Dim GetSellerItemdetail As New GetItemDetails
                GetSellerItemdetail.Context = Context

                Dim item As eBay.Service.Core.Soap.ItemType

                ' row is not reset between pages, so page 2 continues from where page 1 ended in
                ' the same array.
                For Each item In Itemcollection
                    SellerListOut(row).itemid = item.ItemID
                    SellerListOut(row).Title = item.Title
                    SellerListOut(row).CurrentPrice = item.SellingStatus.CurrentPrice.Value
                    ' The currency enum value is stored as its integer code through the implicit
                    ' conversion that Option Strict Off allows.
                    SellerListOut(row).CurrentPriceCurrency = item.SellingStatus.CurrentPrice.currencyID
                    SellerListOut(row).QuantitySold = item.SellingStatus.QuantitySold
                    SellerListOut(row).BidCount = item.SellingStatus.BidCount

                    SellerListOut(row).TimeLeft = mTimingFunctions.ConvertTimeStr(item.TimeLeft)

                    ' Items without offer details are treated as not accepting best offers.
                    If Not item.BestOfferDetails Is Nothing Then
                        SellerListOut(row).BestOfferEnabled = item.BestOfferDetails.BestOfferEnabled
                    Else
                        SellerListOut(row).BestOfferEnabled = False
                    End If
                    SellerListOut(row).WatchCount = item.WatchCount
                    ' Stored in UTC; writeDB quotes this value straight into the update statement.
                    SellerListOut(row).EndTime = item.ListingDetails.EndTime.ToUniversalTime
                    SellerListOut(row).Quantity = item.Quantity
                    'check if this has any messages
                    If item.ListingDetails.EndTime.ToUniversalTime > Date.UtcNow Then
                        ' Messages are fetched only for listings that are still running and have
                        ' unanswered questions.
                        If item.ListingDetails.HasUnansweredQuestions = True Then
                            getMessages.Itemid = item.ItemID
                            Dim MessageList() As GetMessages.GetMessageType = getMessages.GetMessages
                            If Not MessageList Is Nothing Then
                                Dim i As Integer
                                SellerListOut(row).MessageCount = UBound(MessageList)
                                For i = 0 To UBound(MessageList) - 1
                                    'Check to see if the messages are unique
                                    sqlstring = "Select * from Messages where MessageID='" & SqlText(MessageList(i).Messageid) & "'"
                                    rs.Open(sqlstring)
                                    If Not rs.EOF Then ' Existing Record
                                        SQLstring = "Update Messages set "
                                        SQLstring = SQLstring & "MessageStatus='" & SqlText(MessageList(i).MessageStatus.ToString) & "',"
                                        SQLstring = SQLstring & "QuestionType='" & SqlText(MessageList(i).QuestionType.ToString) & "',"
                                        SQLstring = SQLstring & "MessageBody='" & removebadchars(MessageList(i).MessageBody.ToString) & "' "
                                        sqlstring = sqlstring & " where messageid='" & SqlText(MessageList(i).Messageid) & "'"
                                        Dim Ra
                                        cnn.Execute(sqlstring, Ra)
                                    Else   ' New Record
                                        sqlstring = "Insert into Messages ("
                                        ' sqlWhat holds the VALUES part here, although in writeDB
                                        ' it holds the column list.
                                        sqlWhat = " VALUES ("
                                        sqlstring = sqlstring & "[MessageID],"
                                        sqlWhat = sqlWhat & "'" & SqlText(MessageList(i).Messageid) & "',"
                                        sqlstring = sqlstring & "[ItemID],"
                                        sqlWhat = sqlWhat & "'" & SqlText(MessageList(i).Itemid) & "',"
                                        sqlstring = sqlstring & "[SenderID],"
                                        sqlWhat = sqlWhat & "'" & SqlText(MessageList(i).Senderid) & "',"
                                        sqlstring = sqlstring & "[MessageStatus],"
                                        sqlWhat = sqlWhat & "'" & SqlText(MessageList(i).MessageStatus) & "',"
                                        sqlstring = sqlstring & "[QuestionType],"
                                        sqlWhat = sqlWhat & "'" & SqlText(MessageList(i).QuestionType) & "',"
                                        sqlstring = sqlstring & "[MessageBody])"
                                        sqlWhat = sqlWhat & "'" & removebadchars(MessageList(i).MessageBody) & "')"
                                        sqlstring = sqlstring & sqlWhat
                                        Dim ra
                                        cnn.Execute(sqlstring, ra)

                                    End If
                                    ' Closed inside the loop so the same recordset can be opened
                                    ' for the next message id.
                                    rs.Close()
                                Next
                            Else
                                ' A listing whose message call returns nothing gets a message
                                ' count of zero.
                                SellerListOut(row).MessageCount = 0
                            End If
                        End If
                        ' Runs for every active listing, with or without messages, so each one
                        ' costs one more item-details call.
                        getSellerItemdetail.itemid = item.ItemID
                        Dim GetSellerItemInfo As GetItemDetails.GetItemType = getSellerItemdetail.GetItemInfo
                        ' Patch till Get Seller List Gives me Watchers
                        SellerListOut(row).WatchCount = GetSellerItemInfo.WatchCount
                    End If

                    ' Counts every item read across all pages; after the loop it is the number of
                    ' filled slots.
                    row = row + 1
                Next


                ' Another page is fetched only when ReturnAllResults is on and the current page is
                ' below both the reported page total and MaxPages. With 5 pages and MaxPages 3,
                ' pages 1 to 3 are read; with MaxPages 10, pages 1 to 5 are read.
                If Not ((m_returnall) And ((CurrentPage < getsellerlist.ApiResponse.PaginationResult.TotalNumberOfPages) And (CurrentPage < m_maxpages))) Then
                    Exit Do
                End If
                CurrentPage = CurrentPage + 1
            Loop


            ' Trims the array to upper bound row, which is what writeDB's loop limit of UBound - 1
            ' relies on.
            ReDim Preserve SellerListOut(row)
            WriteDB(SellerListOut)
            GetSellingRunning = False
        Catch ex As Exception
            ' On any failure nothing is written to the database and the array is left with its
            ' error text in element 0.
            ReDim SellerListOut(1)
            SellerListOut(0).ErrorStr = ex.Message()
            GetSellingRunning = False
        End Try

    End Sub


    ''' <summary>
    ''' Light refresh. It asks for items changed in a recent window and updates their rows in place.
    ''' Any item with no matching row makes it run a full seller-list pass. Errors are traced, not
    ''' rethrown.
    ''' </summary>
    Public Sub GetSellerEventsWriteDB(ByVal state As Object)
        GetSellingRunning = True
        Dim itemcollection As eBay.Service.Core.Soap.ItemTypeCollection
        Try
            ' The value from LastCall is subtracted from now in minutes to set the window start.
            Dim hours As Integer = LastCall("GetSelling")


            itemcollection = GetSellerEvents("", DateAdd(DateInterval.Minute, -1 * hours, Now), Now)
            Dim i As Integer
            Dim Newitems As Boolean = False
            For i = 0 To itemcollection.Count - 1
                ' A False result means the update did not touch exactly one row, which is treated
                ' as an item not yet stored.
                If UpdateInDB(itemcollection.Item(i)) = False Then
                    Newitems = True
                End If
            Next
            ' The full pass runs at most once, however many items were missing.
            If Newitems = True Then
                Dim GetSellerList As New GetSellerList
                GetSellerList.Context = Context
                GetSellerList.GetSellerListWriteDB(state)
            End If
            ' Marked here as well as in writeDB, so the next window starts from this run even when
            ' no full pass ran.
            SetLastUpdate("GetSelling")
            GetSellingRunning = False
        Catch ex As Exception
            System.Diagnostics.Trace.TraceError(ex.ToString())
            GetSellingRunning = False
        End Try

    End Sub


    ''' <summary>
    ''' Updates the live figures of one listing for the current user through cDatabase and reports
    ''' True only when exactly one row was affected; both zero and several rows give False.
    ''' </summary>
    Private Function UpdateInDB(ByVal item As eBay.Service.Core.Soap.ItemType) As Boolean

        Dim value As Boolean = False
        Dim db As New cDatabase

        db.UpdateInit()

        ' Now Update
        db.UpdateAdd("CurrentPrice", item.SellingStatus.CurrentPrice.Value)
        db.UpdateAdd("BidCount", item.SellingStatus.BidCount)
        db.UpdateAdd("WatchCount", item.WatchCount)
        db.UpdateAdd("QuantitySold", item.SellingStatus.QuantitySold)
        ' The end time is passed as text after conversion to UTC, as in writeDB.
        db.UpdateAdd("EndTime", item.ListingDetails.EndTime.ToUniversalTime.ToString)
        Dim result As cDatabase.ResultType
        result = db.UpdateWrite("Listings", " [listingid]='" & SqlText(item.ItemID) & "' AND [UserId]=" & CurrentUserID.ToString)

        If result.RecordsAffected = 1 Then
            value = True
        Else
            value = False
        End If

        Return value

    End Function

    ''' <summary>
    ''' Wraps the eBay GetSellerEvents call over the given time range, asking for full detail and
    ''' watch counts, and returns the item collection.
    ''' </summary>
    Function GetSellerEvents(ByVal userid As String, ByVal starttime As DateTime, ByVal endtime As DateTime) As eBay.Service.Core.Soap.ItemTypeCollection

        Dim CurrentPage As Integer = 1

        Dim StartNewSellerList As Boolean = True
        Try

            Dim getseller As New eBay.Service.Call.GetSellerEventsCall(Context)
            getseller.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
            ' An empty user id leaves UserID unset on the request.
            If userid <> "" Then
                getseller.UserID = userid
            End If
            Dim timefilter As New eBay.Service.Core.Soap.TimeFilter(starttime, endtime)


            ' Needed because UpdateInDB writes WatchCount from these items.
            getseller.ApiRequest.IncludeWatchCount = True
            Return getseller.GetSellerEvents(timefilter)

        Catch ex As Exception
            ' A bare Throw rethrows the exception with its original stack, so the caller's handler
            ' receives it unchanged.
            Throw
        End Try

    End Function
End Class
