' Queries the database for the current user's auction items that end soon or on which the user has
' been outbid, and publishes the results through shared state: WatchCollection, BuyingCollection,
' OutbidCollection, GetOutbidFired and AllAlertsCollection. Each public Check method runs one
' private query routine and stores what it returns. The ending-soon queries run once for each of
' the alert windows DalriRa.BuyingAlerts(0) to (2), selecting items whose end time falls between
' now in UTC and now plus that window's minutes. FillAllAlerts merges outbid, bidding and watching
' hits into AllAlertsCollection by item ID, in that order, and never clears it, so entries build
' up across calls.
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports System.Globalization
#End Region
Public Class cBuyingAlerts

#Region "Watching Items Ending"
    ''' <summary>
    ''' Returns one collection of item IDs per alert window for items on the user's watch list,
    ''' sorted by end time.
    ''' </summary>
    Private Function WatchItemsEnding() As VB.Collection()
        ' Six slots are created, but only indexes 0 to 2 get query results; slots 3 to 5 stay
        ' empty collections.
        Dim alerts(5) As VB.Collection
        Dim I As Integer
        Dim rs As New ADODB.Recordset
        Dim sMain As String
        I = 0
        Try
            ' Uses the shared connection cnn; the same recordset is reopened for each window.
            rs.ActiveConnection = cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
            I = 0
            For I = 0 To 5
                alerts(I) = New VB.Collection
            Next
            For I = 0 To 2
                sMain = "Select * from WatchList,Items where items.itemid=watchlist.itemid and WatchList.userid=" & CurrentUserID.ToString
                sMain = sMain & " AND (Endtime > #" & VB.Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
                ' Example: with an AlertTime of 15 at 10:00 UTC, only items ending after 10:00 and
                ' before 10:15 match. Dates are written as #-delimited literals in invariant
                ' month/day/year form, so the local culture cannot reorder them.
                sMain = sMain & " AND (Endtime < #" & VB.DateAdd(VB.DateInterval.Minute, DalriRa.BuyingAlerts(I).AlertTime, VB.Now.ToUniversalTime).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
                sMain = sMain & " Order by Endtime"
                rs.Open(sMain)
                Do While Not rs.EOF
                    ' The qualified name picks the Items copy of ItemID, since the join returns an
                    ' ItemID column from both tables.
                    alerts(I).Add(rs.Fields("Items.ItemID").Value)
                    rs.MoveNext()
                Loop
                ' The recordset must be closed before the next window's Open on the same object.
                rs.Close()
            Next
        Catch ex As Exception
        End Try
        ' Any exception is swallowed, so callers receive the windows filled before the failure,
        ' and later windows come back empty.
        Return alerts
    End Function
#End Region

#Region "Buying Items Ending"
    ''' <summary>
    ''' Same window queries as WatchItemsEnding but over the BidList table.
    ''' </summary>
    Private Function BuyingItemsEnding() As VB.Collection()
        Dim alerts(5) As VB.Collection
        Dim i As Integer
        Dim rs As New ADODB.Recordset
        Dim sMain As String
        i = 0
        Try
            rs.ActiveConnection = cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
            i = 0
            For i = 0 To 2
                sMain = "Select * from BidList,Items where items.itemid=bidlist.itemid and BidList.userid=" & CurrentUserID.ToString
                sMain = sMain & " AND (Endtime > #" & VB.Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
                sMain = sMain & " AND (Endtime < #" & VB.DateAdd(VB.DateInterval.Minute, DalriRa.BuyingAlerts(i).AlertTime, VB.Now.ToUniversalTime).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
                sMain = sMain & " Order by Endtime"
                rs.Open(sMain)
                ' The collection is created only after the query opens, so a window whose query
                ' threw, and slots 3 to 5, stay Nothing.
                alerts(i) = New VB.Collection
                Do While Not rs.EOF
                    alerts(i).Add(rs.Fields("Items.ItemID").Value)
                    rs.MoveNext()
                Loop
                rs.Close()
            Next
        Catch ex As Exception
        End Try
        Return alerts
    End Function
#End Region

#Region "Buying Items Outbid"
    ''' <summary>
    ''' Returns IDs of the user's unfinished bid items whose high bidder is someone else.
    ''' </summary>
    Private Function OutbidItems() As VB.Collection
        Dim alerts As VB.Collection = Nothing
        Dim i As Integer
        Dim rs As New ADODB.Recordset
        Dim sMain As String
        i = 0
        Try
            rs.ActiveConnection = cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
            sMain = "Select * from BidList,Items where items.itemid=bidlist.itemid and BidList.userid=" & CurrentUserID.ToString
            sMain = sMain & " AND (Endtime > #" & VB.Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
            ' Single quotes in the user name are doubled so the name stays inside the SQL string
            ' literal.
            sMain = sMain & " AND (HighBidderUserId <> '" & VB.Replace(CurrentUserName, "'", "''") & "') "
            sMain = sMain & " Order by Endtime"
            rs.Open(sMain)
            alerts = New VB.Collection
            Do While Not rs.EOF
                alerts.Add(rs.Fields("Items.ItemID").Value)
                rs.MoveNext()
            Loop
            rs.Close()
        Catch ex As Exception
        End Try
        ' Nothing comes back if an error occurs before the collection is created; an empty
        ' collection means no outbid items.
        Return alerts
    End Function
#End Region

    Public Sub CheckWatchingAlerts()
        WatchCollection = WatchItemsEnding()
    End Sub
    Public Sub CheckBuyingAlerts()
        BuyingCollection = BuyingItemsEnding()
    End Sub
    ''' <summary>
    ''' The outbid flag is only raised here, never cleared, and only when at least one outbid item
    ''' was found.
    ''' </summary>
    Public Sub CheckOutbidAlerts()
        OutbidCollection = OutbidItems()
        If Not OutbidCollection Is Nothing Then
            If OutbidCollection.Count > 0 Then
                GetOutbidFired = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs three passes: outbid, then bidding windows, then watching windows. Each pass adds an
    ''' alert only for item IDs not already in AllAlertsCollection, so an earlier pass wins. There
    ''' is no error handling, so a failed query propagates to the caller of CheckAllAlerts.
    ''' </summary>
    Private Sub FillAllAlerts() 'Load Up The "Initial" All Alerts Collection
        Dim i As Integer
        Dim rs As New ADODB.Recordset
        Dim sMain As String
        i = 0
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        sMain = "Select * from BidList,Items where items.itemid=bidlist.itemid and BidList.userid=" & CurrentUserID.ToString
        sMain = sMain & " AND (Endtime > #" & VB.Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
        sMain = sMain & " AND (HighBidderUserId <> '" & VB.Replace(CurrentUserName, "'", "''") & "') "
        sMain = sMain & " Order by Endtime"
        rs.Open(sMain)
        Do While Not rs.EOF
            Dim itemid As String
            itemid = rs.Fields("Items.Itemid").Value
            Dim x As Integer
            Dim found As Boolean
            found = False
            ' The collection is indexed from 1, and the search is a linear scan by item ID across
            ' all alert types.
            For x = 1 To AllAlertsCollection.Count
                If AllAlertsCollection(x).itemid = itemid Then
                    found = True
                    Exit For
                End If
            Next
            If Not found Then
                Dim newAlert As New DalriRa.BuyingAlertType
                newAlert.ItemId = rs.Fields("Items.ItemID").Value
                newAlert.AlertType = DalriRa.BuyingAlertsEnum.OutBid
                newAlert.EndTime = rs.Fields("EndTime").Value
                ' Outbid alerts always carry EventNo 1, whatever the alert windows are.
                newAlert.EventNo = 1
                newAlert.Triggered = False
                AllAlertsCollection.Add(newAlert)
            End If
            rs.MoveNext()
        Loop
        rs.Close()
        ' The bidding pass stores the window index as EventNo; an item already present from the
        ' outbid pass or an earlier window is skipped, so the first window that matches it wins.
        For i = 0 To 2
            sMain = "Select * from BidList,Items where items.itemid=bidlist.itemid and BidList.userid=" & CurrentUserID.ToString
            sMain = sMain & " AND (Endtime > #" & VB.Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
            sMain = sMain & " AND (Endtime < #" & VB.DateAdd(VB.DateInterval.Minute, DalriRa.BuyingAlerts(i).AlertTime, VB.Now.ToUniversalTime).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
            sMain = sMain & " Order by Endtime"
            rs.Open(sMain)
            Do While Not rs.EOF
                Dim itemid As String
                itemid = rs.Fields("Items.Itemid").Value
                Dim x As Integer
                Dim found As Boolean
                found = False
                For x = 1 To AllAlertsCollection.Count
                    If AllAlertsCollection(x).itemid = itemid Then
                        found = True
                        Exit For
                    End If
                Next
                If Not found Then
                    Dim newAlert As New DalriRa.BuyingAlertType
                    newAlert.ItemId = itemid
                    newAlert.AlertType = DalriRa.BuyingAlertsEnum.Buying
                    newAlert.EndTime = rs.Fields("EndTime").Value
                    newAlert.EventNo = i
                    newAlert.Triggered = False
                    AllAlertsCollection.Add(newAlert)
                End If
                rs.MoveNext()
            Loop
            rs.Close()
        Next
        ' The watching pass also revisits existing alerts for the same item, of any type, so a
        ' nearer window can re-arm them.
        For i = 0 To 2
            sMain = "Select * from WatchList,Items where items.itemid=watchlist.itemid and WatchList.userid=" & CurrentUserID.ToString
            sMain = sMain & " AND (Endtime > #" & VB.Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
            sMain = sMain & " AND (Endtime < #" & VB.DateAdd(VB.DateInterval.Minute, DalriRa.BuyingAlerts(i).AlertTime, VB.Now.ToUniversalTime).ToString("MM/dd/yyyy HH:mm:ss", CultureInfo.InvariantCulture) & "#) "
            sMain = sMain & " Order by Endtime"
            rs.Open(sMain)
            Do While Not rs.EOF
                Dim itemid As String
                itemid = rs.Fields("Items.Itemid").Value
                Dim x As Integer
                Dim found As Boolean
                found = False
                For x = 1 To AllAlertsCollection.Count
                    If AllAlertsCollection(x).itemid = itemid Then
                        ' A lower EventNo wins. Example: an existing alert with EventNo 2 whose
                        ' item now matches window 1 is rewritten to EventNo 1 with Triggered
                        ' cleared. If the existing EventNo is 0 or 1, it is left alone.
                        If AllAlertsCollection(x).eventno <= i Then
                            found = True
                            Exit For
                        Else
                            Dim tempAlert As DalriRa.BuyingAlertType
                            tempAlert = AllAlertsCollection(x)
                            tempAlert.EventNo = i
                            tempAlert.Triggered = False
                            ' The entry is removed and added back with the new values, which moves
                            ' it to the end of the collection and keeps its AlertType. Exit For
                            ' follows at once, so the index loop never runs over the shortened
                            ' collection.
                            AllAlertsCollection.Remove(x)
                            AllAlertsCollection.Add(tempAlert)
                            found = True
                            Exit For
                        End If
                    End If
                Next
                If Not found Then
                    Dim newAlert As New DalriRa.BuyingAlertType
                    newAlert.ItemId = itemid
                    newAlert.AlertType = DalriRa.BuyingAlertsEnum.Watch
                    newAlert.EndTime = rs.Fields("EndTime").Value
                    newAlert.EventNo = i
                    newAlert.Triggered = False
                    AllAlertsCollection.Add(newAlert)
                End If
                rs.MoveNext()
            Loop
            rs.Close()
        Next
    End Sub
    ''' <summary>
    ''' Builds or extends AllAlertsCollection.
    ''' </summary>
    Public Sub CheckAllAlerts()
        FillAllAlerts()
    End Sub
End Class
