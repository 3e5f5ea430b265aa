' Drives background polling: StartChecks wires a System.Timers.Timer to TimerFired, and each tick
' that finds the network up queues thread-pool work, then runs the alert checks itself. Each t_
' worker builds a fresh worker object, gives it the shared context (the upload worker gets none)
' and calls its entry method with the queue state. Uploads, selling status and buying are queued
' only while their running flag is False, and selling and buying also wait on LastCallSeconds
' ages. StopChecks turns the timer off and blocks until the upload, selling and sold flags are all
' clear.
Imports System.Threading
Imports System.Web
Imports ADODB
Public Class cProThreads
    Public context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Tick length; TimerFired divides a minute by it to turn TimerCheckScheduledMins into a tick
    ''' count.
    ''' </summary>
    Private CheckTimer As New Timers.Timer(TimerCheckDurationMilliSeconds)
    ''' <summary>
    ''' Tick counter for the scheduled-listings check; starting at 99999 lets the first tick exceed
    ''' the threshold, unless the threshold is that high, so the check runs at once.
    ''' </summary>
    Private SecsTimer As Long = 99999

    Private Enum EventType
        Bidding = 1
        Selling = 2
        Watching = 3
        Sold = 4
        Searching = 5
    End Enum


    Public Sub TimerFired(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        If My.Computer.Network.IsAvailable = False Then
            Return
        End If
        SecsTimer += 1
        ' 60000 / interval is ticks per minute as a Double: with a 1000 ms interval and 5 minutes
        ' the threshold is 300, so after each reset the check runs again on the 301st tick.
        If (SecsTimer > TimerCheckScheduledMins * (60000 / TimerCheckDurationMilliSeconds)) Then
            SecsTimer = 0
            ThreadPool.QueueUserWorkItem(AddressOf t_CheckScheduledItems)
        End If
        If g_UploadInProgress = False Then
            ThreadPool.QueueUserWorkItem(AddressOf t_CheckUploadItems)
        End If

        Dim iSecs As Long = LastCallSeconds("GetSellerList")
        If (iSecs > TimerSelling) And (GetSellingRunning = False) Then
            ThreadPool.QueueUserWorkItem(AddressOf t_GetSellingStatus)
        End If

        iSecs = LastCallSeconds("GetBuying")
        ' GetBuyingFired is cleared once a full minute beyond TimerBidding has passed, and set
        ' again below whenever a buying run is queued.
        If iSecs > (TimerBidding + 60) Then
            GetBuyingFired = False
        End If
        If (iSecs > TimerBidding) And (GetBuyingRunning = False) Then
            ThreadPool.QueueUserWorkItem(AddressOf t_GetBuying)
            GetBuyingFired = True
        End If

        ' These run on the timer's own thread on each tick with network, while this tick's queued
        ' runs may still be working.
        Bal.CheckWatchingAlerts()
        Bal.CheckBuyingAlerts()
        Bal.CheckOutbidAlerts()

    End Sub

    Public Sub ProcessWatchList()
        ThreadPool.QueueUserWorkItem(AddressOf t_ProcessWatchList)
    End Sub
    Public Sub ProcessRemoveWatchList()
        ThreadPool.QueueUserWorkItem(AddressOf t_ProcessRemoveWatchList)
    End Sub
    Public Sub t_CheckUnSoldItems(ByVal state As Object)
        Dim gmsp As cGetMyeBaySelling
        gmsp = New cGetMyeBaySelling
        gmsp.Context = context
        gmsp.GetMyeBayUnsold(state)
    End Sub

    Public Sub t_CheckScheduledItems(ByVal state As Object)
        Dim gmsp As cScheduledListings
        gmsp = New cScheduledListings
        gmsp.Context = context
        gmsp.CheckScheduledItems(state)
    End Sub
    Public Sub t_CheckUploadItems(ByVal state As Object)
        Dim gmsp As cUploadItems
        gmsp = New cUploadItems
        gmsp.CheckUploadItems(state)
    End Sub
    Public Sub t_GetSold(ByVal state As Object)
        Dim gmsp As GetSellerTransactions
        gmsp = New GetSellerTransactions
        gmsp.Context = context
        gmsp.GetSellerTransWriteDB(state)
    End Sub
    Public Sub t_GetSelling(ByVal state As Object)
        Dim gmsp As cGetSellerEvents
        gmsp = New cGetSellerEvents
        gmsp.Context = context
        gmsp.GetSellerEventsWriteDB(state)
    End Sub
    Public Sub t_GetSellerList(ByVal state As Object)
        Dim gmsp As GetSellerList
        gmsp = New GetSellerList
        gmsp.Context = context
        gmsp.GetSellerListWriteDB2(state)
    End Sub
    Public Sub t_GetSellingStatus(ByVal state As Object)
        Dim gmsp As cSellingStatus
        gmsp = New cSellingStatus
        gmsp.Context = context
        gmsp.GetSelling(state)
    End Sub
    Public Sub t_GetWatching(ByVal state As Object)
        Dim gmsp As GetSellerTransactions
        gmsp = New GetSellerTransactions
        gmsp.Context = context
        gmsp.GetSellerTransWriteDB(state)
    End Sub
    Public Sub t_GetBuying(ByVal state As Object)
        Dim gmbb As cGetMyeBayBuying
        gmbb = New cGetMyeBayBuying
        gmbb.Context = context
        gmbb.GetMyeBayBuyingWriteDB(state)
    End Sub
    Public Sub t_GetSearching(ByVal state As Object)
        Dim gmsp As GetSellerTransactions
        gmsp = New GetSellerTransactions
        gmsp.Context = context
        gmsp.GetSellerTransWriteDB(state)
    End Sub
    Public Sub t_ProcessWatchList(ByVal state As Object)
        cWatchList.Context = context
        cWatchList.ProcessWatchList()
    End Sub
    Public Sub t_ProcessRemoveWatchList(ByVal state As Object)
        cWatchList.Context = context
        cWatchList.ProcessRemoveWatchList()
    End Sub

    Public Sub StartChecks()
        ' AddHandler runs on each call, so call this once; RestartChecks re-enables without adding
        ' the handler again.
        AddHandler CheckTimer.Elapsed, AddressOf TimerFired
        CheckTimer.Enabled = True
    End Sub
    Public Sub RestartChecks()
        CheckTimer.Enabled = True
    End Sub
    Public Sub StopChecks()
        ' Disabling the timer does not stop a tick already running; each pass sleeps 5 s, even
        ' when already idle, so the caller blocks at least 5 s.
        CheckTimer.Enabled = False
        Dim bDone As Boolean = False
        While bDone = False
            If g_UploadInProgress = False Then
                If GetSellingRunning = False Then
                    If GetSoldRunning = False Then
                        bDone = True
                    End If
                End If
            End If
            Thread.Sleep(5000)
        End While
    End Sub

End Class
