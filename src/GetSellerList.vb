' Pulls the current user's listings page by page from the eBay Trading API GetSellerList call into
' the shared SellerListOut array of SellerListType records. The two Write variants then hand that
' array to WriteDB, which inserts new Listings rows using extra detail from GetItemDetails, or
' updates existing rows, and calls GetAllBidders for each listing with bids. Context must be
' assigned before any public method runs, because every SDK call and helper object here is built
' from it. ReturnAllResults and MaxPages decide how many 200-entry pages are read. A failure
' replaces SellerListOut with a two-slot array that holds the error text.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports ADODB
Imports System.Collections.Generic

Public Class GetSellerList
    ''' <summary>
    ''' One listing row as read from a seller-list page; ErrorStr is set only on the failure paths,
    ''' in slot 0.
    ''' </summary>
    Structure SellerListType
        Dim ErrorStr As String

        Dim itemid As String
        Dim transactionid As Long
        Dim Title As String
        Dim CurrentPrice As Single
        Dim CurrentPriceCurrency As Integer
        Dim Quantity As Int32
        Dim QuantitySold As Int32
        Dim BidCount As Integer
        Dim TimeLeft As String
        Dim BestOfferEnabled As Boolean
        ''' <summary>
        ''' Held in UTC, since every fill converts the API end time with ToUniversalTime.
        ''' </summary>
        Dim EndTime As Date
        Dim WatchCount As Integer
        Dim MessageCount As Integer
        Dim SecondChanceEligible As Boolean
    End Structure

    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Shared by all three fetch methods and re-created by each ReDim, so a later fetch replaces
    ''' the array an earlier one left; GetSellerList returns this same array instance.
    ''' </summary>
    Dim SellerListOut() As SellerListType
    ''' <summary>
    ''' Upper bound on pages read; at 200 entries per page the default of 10 caps a fetch at 2000
    ''' listings.
    ''' </summary>
    Public m_maxpages As Integer = 10
    ''' <summary>
    ''' When False, only page 1 is read, whatever MaxPages says.
    ''' </summary>
    Public m_returnall As Boolean = True
    ''' <summary>
    ''' Declared without a type, so it is Object; the setter converts into the Boolean field and
    ''' throws there if the value cannot convert.
    ''' </summary>
    Public Overloads Property ReturnAllResults()
        Get
            Return m_returnall
        End Get
        Set(ByVal returnall)
            m_returnall = returnall
        End Set
    End Property
    Public Overloads Property MaxPages()
        Get
            Return m_maxpages
        End Get
        Set(ByVal i)
            m_maxpages = i
        End Set
    End Property
    ''' <summary>
    ''' Runs SQL on cnn, binding each ? placeholder by position to the next value as an input
    ''' wide-string parameter, so values must match the placeholders in count and order.
    ''' </summary>
    Private Sub ExecuteWithText(ByVal SQL As String, ByVal ParamArray values() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.CommandText = SQL
        For Each v As String In values
            ' A Nothing value is bound as an empty string, not as a database null.
            Dim s As String = If(v, "")
            ' Declared size is the string length but at least 1, so an empty string still gets a
            ' positive size.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, s.Length), s))
        Next
        cmd.Execute()
    End Sub
    ''' <summary>
    ''' For each filled slot, looks for a Listings row with this item and CurrentUserID; a missing
    ''' row is inserted with details fetched per item, an existing row gets its live counters
    ''' overwritten, and bid and question counts are compared with the stored ones.
    ''' </summary>
    Private Sub WriteDB(ByVal SellerList() As SellerListType)
        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim SQLStr As String, SQLValues As String
        SQLStr = ""
        SQLValues = ""

        Try
        ' Visits indices 0 to UBound-1 because the fetchers size the array one past the entry
        ' count; for example, 450 entries give UBound 450, and 0..449 are visited.
        For i = 0 To UBound(SellerList) - 1
            ' Slots that were never filled, for example when MaxPages stopped paging before all
            ' TotalNumberOfEntries were read, have no item id and are skipped.
            If String.IsNullOrEmpty(SellerList(i).itemid) Then Continue For
            ' Single quotes in the item id are doubled before it is embedded; the same recordset
            ' is reopened on each pass, so it has to be closed before the next Open.
            SQLStr = "Select * from Listings where ListingID='" & Replace(SellerList(i).itemid, "'", "''") & "' and UserID=" & CurrentUserID.ToString
            rs.Open(SQLStr)
            'if its not there add it, otherwise just update it
            If rs.EOF Then
                'read the item record
                Dim iteminout As New GetItemDetails
                ' Only a listing not yet stored costs this extra per-item request, and the insert
                ' takes most columns from iteminfo rather than from the seller-list row.
                Dim iteminfo As GetItemDetails.GetItemType
                iteminout.Context = Context
                iteminout.itemid = SellerList(i).itemid
                iteminfo = iteminout.GetItemInfo

                SQLStr = "INSERT INTO Listings ("
                SQLValues = " VALUES ("
                'also send alert
                If SellerList(i).BidCount > 0 Then
                    Al.AddToAlertQ(cAlerts.AlertType.aBid, SellerList(i).itemid, 0)
                End If
                If SellerList(i).MessageCount > 0 Then
                    Al.AddToAlertQ(cAlerts.AlertType.aSellQuestion, SellerList(i).itemid, 0)
                End If


                ' Numeric and Boolean columns are written as literal text; string and date columns
                ' use ? and are bound later by ExecuteWithText.
                SQLStr = SQLStr & "[UserID],"
                SQLValues = SQLValues & "" & CurrentUserID.ToString & ","
                SQLStr = SQLStr & "[ListingID],"
                SQLValues = SQLValues & "?,"
                SQLStr = SQLStr & "[StartPrice],"
                ' InvariantCulture keeps a period as the decimal separator, so 12.5 is written as
                ' 12.5 and not 12,5, which would split into two entries in the VALUES list.
                SQLValues = SQLValues & "" & iteminfo.StartPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                SQLStr = SQLStr & "[CurrentPrice],"
                SQLValues = SQLValues & "" & iteminfo.CurrentPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                SQLStr = SQLStr & "[CurrencyId],"
                SQLValues = SQLValues & "" & iteminfo.CurrentPriceCurrency & ","
                SQLStr = SQLStr & "[BidCount],"
                SQLValues = SQLValues & "" & iteminfo.BidCount & ","
                SQLStr = SQLStr & "[MessageCount],"
                SQLValues = SQLValues & "" & SellerList(i).MessageCount & ","
                SQLStr = SQLStr & "[WatchCount],"
                SQLValues = SQLValues & "" & SellerList(i).WatchCount & ","
                SQLStr = SQLStr & "[ReservePrice],"
                SQLValues = SQLValues & "" & iteminfo.ReservePrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                SQLStr = SQLStr & "[BuyItNowPrice],"
                SQLValues = SQLValues & "" & iteminfo.BuyItNowPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                SQLStr = SQLStr & "[DonateToCharity],"
                SQLValues = SQLValues & "" & iteminfo.Charity.DonateToCharity & ","
                SQLStr = SQLStr & "[DonateToCharityName],"
                SQLValues = SQLValues & "?,"
                SQLStr = SQLStr & "[DonateCharityPercentage],"
                SQLValues = SQLValues & "" & iteminfo.Charity.DonateCharityPercentage & ","
                SQLStr = SQLStr & "[Duration],"
                SQLValues = SQLValues & "" & iteminfo.Duration & ","
                SQLStr = SQLStr & "[PrivateListing],"
                SQLValues = SQLValues & "" & iteminfo.PrivateListing & ","
                SQLStr = SQLStr & "[ListingTime],"
                SQLValues = SQLValues & "?,"
                SQLStr = SQLStr & "[EndTime],"
                SQLValues = SQLValues & "?," 'shouldnt be filling this in since it might change

                SQLStr = SQLStr & "[Quantity],"
                SQLValues = SQLValues & "" & iteminfo.Quantity & ","
                SQLStr = SQLStr & "[QuantitySold],"
                SQLValues = SQLValues & "" & iteminfo.QuantitySold & ","
                SQLStr = SQLStr & "[SecondChanceEligible],"
                SQLValues = SQLValues & "" & SellerList(i).SecondChanceEligible & ","
                SQLStr = SQLStr & "[UpdateTime],"
                SQLValues = SQLValues & "?,"
                SQLStr = SQLStr & "[Title],"
                SQLValues = SQLValues & "?,"
                SQLStr = SQLStr & "[SubTitle])"
                SQLValues = SQLValues & "?)"

                SQLStr = SQLStr & SQLValues

                ' The seven values fill the seven ? marks in column order: ListingID,
                ' DonateToCharityName, ListingTime, EndTime, UpdateTime, Title, SubTitle. Dates
                ' are passed as UTC text in the current culture's format.
                ExecuteWithText(SQLStr, SellerList(i).itemid, iteminfo.Charity.DonateToCharityName, iteminfo.StartTime.ToUniversalTime.ToString, iteminfo.EndTime.ToUniversalTime.ToString, Now.ToUniversalTime.ToString, removebadchars(iteminfo.Title), removebadchars(iteminfo.Subtitle))
            Else 'update details
                'record exists, update everything except currently running auctions(for one turn only)- they will be updated when the seller is retrieved
                If SellerList(i).BidCount > rs.Fields("BidCount").Value Then
                    ' Needs the live count to exceed the stored one: with 2 bids stored, a live
                    ' count of 3 adds the alert and a live count of 2 does not.
                    Al.AddToAlertQ(cAlerts.AlertType.aBid, SellerList(i).itemid, 0)
                End If
                ' AddToAlertQ runs on every pass while questions remain, and RemoveFromAlertQ runs
                ' only on the change from a stored positive count to 0.
                If SellerList(i).MessageCount > 0 Then
                    Al.AddToAlertQ(cAlerts.AlertType.aSellQuestion, SellerList(i).itemid, 0)
                ElseIf SellerList(i).MessageCount = 0 And rs.Fields("MessageCount").Value > 0 Then
                    Al.RemoveFromAlertQ(cAlerts.AlertType.aSellQuestion, SellerList(i).itemid, 0)
                End If
                SQLStr = "Update Listings set "
                ' Unlike the insert, these values come from the seller-list row, so known listings
                ' need no GetItemDetails request.
                SQLStr = SQLStr & "CurrentPrice=" & SellerList(i).CurrentPrice.ToString(System.Globalization.CultureInfo.InvariantCulture) & ","
                SQLStr = SQLStr & "BidCount=" & SellerList(i).BidCount.ToString & ","
                SQLStr = SQLStr & "WatchCount=" & SellerList(i).WatchCount.ToString & ","
                SQLStr = SQLStr & "QuantitySold=" & SellerList(i).QuantitySold.ToString & ","
                ' Bound values are collected in the order their ? marks appear: EndTime, then the
                ' optional UpdateTime, then ListingID.
                Dim UpdateValues As New List(Of String)
                SQLStr = SQLStr & "EndTime=?,"
                ' EndTime is already UTC, so ToUniversalTime returns it unchanged.
                UpdateValues.Add(SellerList(i).EndTime.ToUniversalTime.ToString)
                If SellerList(i).BidCount > rs.Fields("BidCount").Value Then
                    ' UpdateTime is set to Now on insert and moves afterwards only when the bid
                    ' count has risen.
                    SQLStr = SQLStr & "UpdateTime=?,"
                    UpdateValues.Add(Now.ToUniversalTime.ToString)
                End If
                SQLStr = SQLStr & "SecondChanceEligible=" & SellerList(i).SecondChanceEligible.ToString & ","
                SQLStr = SQLStr & "MessageCount=" & SellerList(i).MessageCount.ToString
                SQLStr = SQLStr & " where ListingID=?"
                UpdateValues.Add(SellerList(i).itemid)
                ExecuteWithText(SQLStr, UpdateValues.ToArray())
            End If
            ' Closed before GetAllBidders so that the next pass can reopen the recordset.
            rs.Close()
            ' Runs for every listing with bids, whether new or already stored, after its row is
            ' written.
            If SellerList(i).BidCount > 0 Then
                Dim cgab As New GetAllBidders
                cgab.Context = Context
                cgab.GetBidders(SellerList(i).itemid)
            End If
        Next
        Finally
            ' If a query throws partway through, the recordset may still be open; it is closed
            ' here and the exception goes on to the caller's Catch.
            If rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The single Object parameter matches the shape of thread-pool and timer callbacks, and state
    ''' is not read. GetSellerListRunning is set while the method works and cleared on each of its
    ''' exits.
    ''' </summary>
    Public Sub GetSellerListWriteDB(ByVal state As Object)

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim SQLStr As String, SQLValues As String
        SQLStr = ""
        SQLValues = ""


        GetSellerListRunning = True

        Dim pagenumber As Integer = 1, firstpass As Boolean = True
        Try
            Dim Call5 As GetSellerListCall = New GetSellerListCall(Context)
            Call5.DetailLevelList = New DetailLevelCodeTypeCollection()
            ' Question counts here are taken straight from each item's QuestionCount, with no
            ' per-item message requests.
            Call5.DetailLevelList.Add(DetailLevelCodeType.ReturnMessages)
            Call5.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            Call5.Pagination = New PaginationType()

            Dim i As Integer = 0
            ' Pages loop until the test at the end fails; i keeps counting across pages, so each
            ' page fills the slots after the previous page's.
            While (1)
                Call5.Pagination.PageNumber = pagenumber
                Call5.Pagination.EntriesPerPage = 200

                '/// user ID
                Call5.UserID = CurrentUserName
                ' Only listings ending between now and ten days ahead are requested, and the
                ' window is rebuilt for every page.
                Call5.EndTimeFilter = New TimeFilter(Now, Now.AddDays(10))
                Dim ItemList As ItemTypeCollection = Call5.GetSellerList()
                ' An empty page ends the run early: the update time is recorded, TimerSelling
                ' switches to TimerNoSelling, and the method returns before WriteDB.
                If ItemList.Count = 0 Then
                    GetSellerListRunning = False
                    SetLastUpdate("GetSellerList")
                    GetSellerListLastTime = Now
                    TimerSelling = TimerNoSelling
                    Exit Sub
                End If
                TimerSelling = TimerIsSelling
                If firstpass Then 'first time size the array
                    firstpass = False
                    ' Sized once, from the first response's total entry count; ReDim(n) yields n+1
                    ' slots, which matches WriteDB's loop to UBound-1.
                    ReDim SellerListOut(Call5.ApiResponse.PaginationResult.TotalNumberOfEntries)
                End If
                Dim cgm As GetMessages = New GetMessages
                cgm.Context = Context
                Dim cgid As GetItemDetails = New GetItemDetails
                cgid.Context = Context
                For Each currItem As ItemType In ItemList

                    SellerListOut(i).itemid = currItem.ItemID
                    SellerListOut(i).transactionid = 0
                    SellerListOut(i).Title = currItem.Title
                    SellerListOut(i).CurrentPrice = currItem.SellingStatus.CurrentPrice.Value
                    SellerListOut(i).CurrentPriceCurrency = currItem.SellingStatus.CurrentPrice.currencyID
                    SellerListOut(i).QuantitySold = currItem.SellingStatus.QuantitySold
                    SellerListOut(i).BidCount = currItem.SellingStatus.BidCount
                    SellerListOut(i).TimeLeft = ConvertTimeStr(currItem.TimeLeft)
                    If currItem.BestOfferDetails IsNot Nothing Then
                        SellerListOut(i).BestOfferEnabled = currItem.BestOfferDetails.BestOfferEnabled
                    Else
                        SellerListOut(i).BestOfferEnabled = False
                    End If
                    SellerListOut(i).WatchCount = currItem.WatchCount
                    SellerListOut(i).EndTime = currItem.ListingDetails.EndTime.ToUniversalTime
                    SellerListOut(i).Quantity = currItem.Quantity
                    SellerListOut(i).MessageCount = currItem.QuestionCount

                    ' The alert check runs for each item as it is read, before any database write.
                    Alert.CheckLogSellingAlert(currItem.ItemID, currItem.SellingStatus.BidCount, currItem.QuestionCount, currItem.WatchCount)
                    i += 1
                Next currItem
                ' Paging continues only while all three hold: results beyond page 1 are wanted,
                ' more pages remain, and the MaxPages cap is not reached. With 3 total pages and
                ' MaxPages 10, pages 1 to 3 are read and then 3<3 fails; with MaxPages 2, reading
                ' stops after page 2.
                If Not (m_returnall And pagenumber < Call5.ApiResponse.PaginationResult.TotalNumberOfPages And pagenumber < m_maxpages) Then
                    Exit While
                End If
                pagenumber = pagenumber + 1
            End While
            ' Database work starts only after all pages are read, so an exception from WriteDB
            ' also lands in the Catch below.
            WriteDB(SellerListOut)
            SetLastUpdate("GetSellerlist")
            GetSellerListLastTime = Now
            GetSellerListRunning = False

        Catch Ex As Exception
            ' The array becomes two slots with the message in slot 0, and every row read so far is
            ' dropped.
            ReDim SellerListOut(1)
            SellerListOut(0).ErrorStr = Ex.Message
            GetSellerListRunning = False
        End Try

    End Sub
    ''' <summary>
    ''' Same paging and WriteDB flow as GetSellerListWriteDB, but with a 100-day end window, watch
    ''' counts requested, the GetSellingRunning and GetSellingLastTime flags, SecondChanceEligible
    ''' captured, and messages fetched and stored in Messages for running listings that have
    ''' unanswered questions.
    ''' </summary>
    Public Sub GetSellerListWriteDB2(ByVal state As Object)

        Dim rs As New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim SQLStr As String, SQLValues As String
        SQLStr = ""
        SQLValues = ""


        GetSellingRunning = True
        Dim pagenumber As Integer = 1, firstpass As Boolean = True
        Try
            Dim Call5 As GetSellerListCall = New GetSellerListCall(Context)
            Call5.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            Call5.Pagination = New PaginationType()

            Dim i As Integer = 0
            While (1)
                Call5.Pagination.PageNumber = pagenumber
                Call5.Pagination.EntriesPerPage = 200

                'user ID
                Call5.UserID = CurrentUserName
                Call5.EndTimeFilter = New TimeFilter(Now, Now.AddDays(100))
                Call5.IncludeWatchCount = True
                Dim mylist As ItemTypeCollection = Call5.GetSellerList()
                ' The last-update time is stamped after every page request and before the empty
                ' check, so it is set even when no listing comes back.
                SetLastUpdate("GetSellerList")
                GetSellingLastTime = Now
                If mylist.Count = 0 Then
                    GetSellingRunning = False
                    TimerSelling = TimerNoSelling
                    Exit Sub
                End If
                TimerSelling = TimerIsSelling
                If firstpass Then 'first time size the array
                    firstpass = False
                    ReDim SellerListOut(Call5.ApiResponse.PaginationResult.TotalNumberOfEntries)

                End If
                Dim cgm As GetMessages = New GetMessages
                cgm.Context = Context
                Dim cgid As GetItemDetails = New GetItemDetails
                cgid.Context = Context
                For Each currItem As ItemType In mylist

                    SellerListOut(i).itemid = currItem.ItemID
                    SellerListOut(i).transactionid = 0
                    SellerListOut(i).Title = currItem.Title
                    SellerListOut(i).CurrentPrice = currItem.SellingStatus.CurrentPrice.Value
                    SellerListOut(i).CurrentPriceCurrency = currItem.SellingStatus.CurrentPrice.currencyID
                    SellerListOut(i).QuantitySold = currItem.SellingStatus.QuantitySold
                    SellerListOut(i).BidCount = currItem.SellingStatus.BidCount
                    SellerListOut(i).TimeLeft = ConvertTimeStr(currItem.TimeLeft)
                    If currItem.BestOfferDetails IsNot Nothing Then
                        SellerListOut(i).BestOfferEnabled = currItem.BestOfferDetails.BestOfferEnabled
                    Else
                        SellerListOut(i).BestOfferEnabled = False
                    End If
                    SellerListOut(i).WatchCount = currItem.WatchCount
                    SellerListOut(i).EndTime = currItem.ListingDetails.EndTime.ToUniversalTime
                    SellerListOut(i).Quantity = currItem.Quantity
                    ' The response value is used only when it is marked as present; otherwise the
                    ' field is False.
                    If currItem.SellingStatus.SecondChanceEligibleSpecified Then
                        SellerListOut(i).SecondChanceEligible = currItem.SellingStatus.SecondChanceEligible
                    Else
                        SellerListOut(i).SecondChanceEligible = False
                    End If
                    ' Message and item-detail requests are made only for listings whose end time
                    ' is still in the future, with both sides compared in UTC.
                    If currItem.ListingDetails.EndTime.ToUniversalTime > DateTime.UtcNow Then
                        If currItem.ListingDetails.HasUnansweredQuestions Then
                            cgm.Itemid = currItem.ItemID
                            Dim msgs() As GetMessages.GetMessageType
                            msgs = cgm.GetMessages()
                            If Not IsNothing(msgs) Then
                                ' MessageCount is set to UBound of the returned array, and the
                                ' loop below visits indices 0 to UBound-1, which is the same
                                ' number of messages.
                                SellerListOut(i).MessageCount = UBound(msgs)
                                For j = 0 To UBound(msgs) - 1
                                    ' Each message id, with its quotes doubled, is looked up to
                                    ' choose between updating the stored row and inserting a new
                                    ' one; the shared recordset is closed at the end of each pass.
                                    SQLStr = "Select * from Messages where MessageID='" & Replace(msgs(j).Messageid, "'", "''") & "'"
                                    rs.Open(SQLStr)
                                    'if its not there add it, otherwise just update it
                                    If Not rs.EOF Then
                                        SQLStr = "Update Messages set "
                                        SQLStr = SQLStr & "MessageStatus=?,"
                                        SQLStr = SQLStr & "QuestionType=?,"
                                        SQLStr = SQLStr & "MessageBody=? "
                                        SQLStr = SQLStr & " where messageid=?"
                                        ' Bound in the order status, question type, body, id,
                                        ' matching the four ? marks.
                                        ExecuteWithText(SQLStr, msgs(j).MessageStatus.ToString, msgs(j).QuestionType.ToString, removebadchars(msgs(j).MessageBody.ToString), msgs(j).Messageid)
                                    Else 'no message there so add it in
                                        SQLStr = "Insert into Messages ("
                                        SQLValues = " VALUES ("

                                        SQLStr = SQLStr & "[MessageID],"
                                        SQLValues = SQLValues & "?,"
                                        SQLStr = SQLStr & "[ItemID],"
                                        SQLValues = SQLValues & "?,"
                                        SQLStr = SQLStr & "[SenderID],"
                                        SQLValues = SQLValues & "?,"
                                        SQLStr = SQLStr & "[MessageStatus],"
                                        SQLValues = SQLValues & "?,"
                                        SQLStr = SQLStr & "[QuestionType],"
                                        SQLValues = SQLValues & "?,"
                                        SQLStr = SQLStr & "[MessageBody])"
                                        SQLValues = SQLValues & "?)"

                                        SQLStr = SQLStr & SQLValues
                                        ' Six values for the six ? marks, in column order.
                                        ExecuteWithText(SQLStr, msgs(j).Messageid, msgs(j).Itemid, msgs(j).Senderid, msgs(j).MessageStatus, msgs(j).QuestionType, removebadchars(msgs(j).MessageBody))
                                    End If
                                    rs.Close()
                                Next j
                            Else 'no messages
                                ' A Nothing result counts as no messages.
                                SellerListOut(i).MessageCount = 0
                            End If
                        End If
                        cgid.itemid = currItem.ItemID
                        Dim iteminfo = cgid.GetItemInfo
                    End If

                    ' Uses the MessageCount gathered above, which stays 0 for listings whose
                    ' messages were not fetched, because the array was freshly created.
                    Alert.CheckLogSellingAlert(currItem.ItemID, currItem.SellingStatus.BidCount, SellerListOut(i).MessageCount, currItem.WatchCount)
                    i += 1
                Next currItem
                'reduce processing by only doing the number the user wants
                If Not (m_returnall And pagenumber < Call5.ApiResponse.PaginationResult.TotalNumberOfPages And pagenumber < m_maxpages) Then
                    ' The same three-part test as in GetSellerListWriteDB decides whether another
                    ' page is read.
                    Exit While
                End If
                pagenumber = pagenumber + 1
            End While
            ' Both the Messages writes above and this Listings write use the shared connection
            ' cnn.
            WriteDB(SellerListOut)
            GetSellingRunning = False
        Catch ex As Exception
            ReDim SellerListOut(1)
            SellerListOut(0).ErrorStr = ex.Message
            GetSellingRunning = False
        End Try

    End Sub
    ''' <summary>
    ''' Reads the seller list into SellerListOut and returns that array without writing to the
    ''' database or touching the running flags. A non-empty userid selects whose listings are read;
    ''' an empty one leaves UserID unset on the request.
    ''' </summary>
    Public Function GetSellerList(ByVal userid As String, ByVal starttime As Date, ByVal endtime As Date) As SellerListType()

        Dim pagenumber As Integer = 1, firstpass As Boolean = True

        Try
            Dim Call5 As GetSellerListCall = New GetSellerListCall(Context)
            Call5.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            Call5.Pagination = New PaginationType()

            Dim mylist As ItemTypeCollection

            Dim i As Integer = 0
            While (1)
                Call5.Pagination.PageNumber = pagenumber
                Call5.Pagination.EntriesPerPage = 200

                If userid <> "" Then
                    Call5.UserID = userid
                End If
                ' The end-time window is built from Now and covers 14 days ahead.
                Call5.EndTimeFilter = New TimeFilter(Now, Now.AddDays(14))
                Call5.ApiRequest.IncludeWatchCount = True
                mylist = Call5.GetSellerList()
                ' There is no empty-page check here; with zero entries the array gets a single
                ' empty slot and is returned as it is.
                If firstpass Then 'first time size the array
                    firstpass = False
                    ReDim SellerListOut(Call5.ApiResponse.PaginationResult.TotalNumberOfEntries)

                End If
                Dim cgm As GetMessages = New GetMessages
                cgm.Context = Context
                Dim cgid As GetItemDetails = New GetItemDetails
                cgid.Context = Context
                For Each currItem As ItemType In mylist

                    SellerListOut(i).itemid = currItem.ItemID
                    SellerListOut(i).Title = currItem.Title
                    SellerListOut(i).CurrentPrice = currItem.SellingStatus.CurrentPrice.Value
                    SellerListOut(i).CurrentPriceCurrency = currItem.SellingStatus.CurrentPrice.currencyID
                    SellerListOut(i).QuantitySold = currItem.SellingStatus.QuantitySold
                    SellerListOut(i).BidCount = currItem.SellingStatus.BidCount
                    SellerListOut(i).TimeLeft = ConvertTimeStr(currItem.TimeLeft)
                    If currItem.BestOfferDetails IsNot Nothing Then
                        SellerListOut(i).BestOfferEnabled = currItem.BestOfferDetails.BestOfferEnabled
                    Else
                        SellerListOut(i).BestOfferEnabled = False
                    End If
                    SellerListOut(i).WatchCount = currItem.WatchCount
                    SellerListOut(i).EndTime = currItem.ListingDetails.EndTime.ToUniversalTime
                    If currItem.ListingDetails.EndTime.ToUniversalTime > DateTime.UtcNow Then
                        If currItem.ListingDetails.HasUnansweredQuestions Then
                            cgm.Itemid = currItem.ItemID
                            Dim msgs() As GetMessages.GetMessageType
                            msgs = cgm.GetMessages()
                            If Not IsNothing(msgs) Then
                                ' The question count is UBound of the messages array, as in
                                ' GetSellerListWriteDB2, but the messages themselves are not
                                ' stored.
                                SellerListOut(i).MessageCount = UBound(msgs)
                            Else 'no messages
                                SellerListOut(i).MessageCount = 0
                            End If
                            cgid.itemid = currItem.ItemID
                            Dim iteminfo = cgid.GetItemInfo
                            ' For running listings with unanswered questions, the watch count from
                            ' GetItemInfo replaces the seller-list value.
                            SellerListOut(i).WatchCount = iteminfo.WatchCount
                        End If
                    End If
                    i += 1
                Next currItem
                'if they dont want them all exit the loop. if they ask for more pages than there are ebay will return no recordd
                If Not (m_returnall And pagenumber < Call5.ApiResponse.PaginationResult.TotalNumberOfPages And pagenumber < m_maxpages) Then
                    Exit While
                End If
                pagenumber = pagenumber + 1
            End While

            ' The caller receives the shared array itself, whose last slot the sizing leaves
            ' unfilled.
            Return SellerListOut

        Catch Ex As Exception
            ' The error text is left in slot 0 of SellerListOut, and that array is returned on
            ' this path.
            ReDim SellerListOut(1)
            SellerListOut(0).ErrorStr = Ex.Message
            Return SellerListOut

        End Try

    End Function

End Class
