' Shows a pop-up form with three lists for the current user: watched items, items being bid on,
' and items where someone else is the high bidder. Each list is read from the database and shown
' as up to ten item-view controls, with the earliest-ending item in a main panel and the rest in a
' flow panel. The Refresh* entry points play an alert sound and pop the form up when it is hidden,
' then call the matching *2 check. That check compares the query's item ids with the ids kept from
' the last Reload* and rebuilds the list on any difference, with panel and label changes going
' through Me.Invoke so callers may be on another thread. The Load handler must create the
' item-view controls before any reload, VisibleChanged does nothing until the public Initialized
' flag is set, and Timer1 runs once a minute while the form is visible. RefreshAllItems separately
' walks the shared AllAlertsCollection to sound the next due alert, and the close buttons mark
' every alert there as triggered.
Imports ADODB

Public Class frmBuyingAlert
    ''' <summary>
    ''' Priority index of the last watch alert passed to RefreshWatchItems; it indexes both
    ''' WatchingAlerts and WatchingAlertsClosed, so it must lie within 0 to 5 for the closed-flag
    ''' array.
    ''' </summary>
    Dim m_LastWatchingItemAlert As Integer
    Dim m_LastBuyingItemAlert As Integer
    ''' <summary>
    ''' Per-priority flags checked before a hidden form is popped up for that priority;
    ''' ClearAllBuyingAlerts resets indices 0 to 4.
    ''' </summary>
    Dim BuyingAlertsClosed(5) As Boolean
    Dim WatchingAlertsClosed(5) As Boolean
    ''' <summary>
    ''' A single flag for outbid alerts, because OutBidAlerts is one settings entry rather than an
    ''' array indexed by priority.
    ''' </summary>
    Dim OutbidAlertsClosed As Boolean
    Dim m_showtime As Integer
    Dim m_thisPriority As Integer
    Public Delegate Sub SetWatchingDelegateText()
    Public Delegate Sub SetBuyingDelegateText()
    ''' <summary>
    ''' Item-view controls reused on every reload. Load fills slots 0 to 9. Slot 0 is always the
    ''' control placed in the main panel, and it is the one Timer1_Tick and the Refresh* methods
    ''' inspect for an ended item.
    ''' </summary>
    Dim WatchControls(10) As ctlItemViewDelegate
    Dim BiddingControls(10) As ctlItemViewDelegate
    Dim OutbidControls(10) As ctlItemViewDelegate
    ''' <summary>
    ''' Item ids in display order, 1-based, so WatchItems(n) belongs to WatchControls(n - 1); the *2
    ''' methods compare these with fresh query results to decide whether to rebuild.
    ''' </summary>
    Dim WatchItems As New Collection
    Dim BiddingItems As New Collection
    Dim OutbidItems As New Collection
    ''' <summary>
    ''' Must be set from outside the form before VisibleChanged will start the timer and load the
    ''' lists.
    ''' </summary>
    Public Initialized As Boolean = False

    ''' <summary>
    ''' Pause taken after each item is filled, before its control is started; it runs on the calling
    ''' thread, so a reload of ten items pauses ten times.
    ''' </summary>
    Private Sub MeSleep()
        Sleep(500)
    End Sub

    Public Delegate Sub MyWatchingDelegate(ByVal ctlname As ctlItemViewDelegate)
    Public Delegate Sub MyBuyingDelegate(ByVal ctlname As ctlItemViewDelegate)
    Public Delegate Sub DelegateClearBuyingFlowPanel()
    Public Delegate Sub DelegateClearWatchingFlowPanel()
    ''' <summary>
    ''' These delegate signatures are used with Me.Invoke so that panel clearing, control adding and
    ''' label text changes run on the form's own thread.
    ''' </summary>
    Public Delegate Sub DelegateClearFlowPanel(ByVal fpnl As FlowLayoutPanel)
    Public Delegate Sub DelegateClearPanel(ByVal pnl As Panel)
    Public Delegate Sub DelegateAddToFlowPanel(ByVal fpnl As FlowLayoutPanel, ByVal ctl As ctlItemViewDelegate)
    Public Delegate Sub DelegateAddToPanel(ByVal pnl As Panel, ByVal ctl As ctlItemViewDelegate)
    Public Delegate Sub DelegateSetMainText(ByVal lbl As Label, ByVal ctl As ctlItemViewDelegate, ByVal AlertTime As Integer)

    Private Enum ThisCallEnum
        Watch = 1
        Bidding = 2
        OutBid = 3
    End Enum
    ''' <summary>
    ''' Set by each Reload* that finds at least one row; SetFormWidth reads it, so the last
    ''' non-empty list reloaded decides the form's width and which close button is visible.
    ''' </summary>
    Dim ThisCall As ThisCallEnum

    Public Delegate Sub SetWidth()


    Private Sub ClearFlowPanel(ByVal fpnl As FlowLayoutPanel)
        fpnl.Controls.Clear()
    End Sub

    Private Sub ClearPanel(ByVal pnl As Panel)
        pnl.Controls.Clear()
    End Sub

    ''' <summary>
    ''' The label argument only selects the branch through its Name; the text is then written to the
    ''' named form field. Example: p_timeleft 3 with AlertTime 5 gives "Watch Item Ending in 3
    ''' Mins", while p_timeleft 5 gives plain "Watch Items" because the test is strictly less than.
    ''' </summary>
    Private Sub SetMainText(ByVal lbl As Label, ByVal ctl As ctlItemViewDelegate, ByVal AlertTime As Integer)
        Select Case lbl.Name
            Case "lblWatchItemEnding"
                ' A negative time left means no watch item is pending.
                If ctl.p_timeleft < 0 Then
                    Me.lblWatchItemEnding.Text = "No Watch Items"
                ElseIf ctl.p_timeleft < AlertTime Then
                    Me.lblWatchItemEnding.Text = "Watch Item Ending in " + ctl.p_timeleft.ToString + " Mins"
                Else
                    Me.lblWatchItemEnding.Text = "Watch Items"
                End If

            Case "lblBuyingItemEnding"
                If ctl.p_timeleft < 0 Then
                    lblBuyingItemEnding.Text = "No buying Items"
                ElseIf ctl.p_timeleft < AlertTime Then
                    Me.lblBuyingItemEnding.Text = "Buying Item Ending in " + ctl.p_timeleft.ToString + " Mins"
                Else
                    Me.lblBuyingItemEnding.Text = "Buying Items"
                End If
            Case "lblOutbidItem"
                If ctl.p_timeleft < 0 Then
                    Me.lblOutbidItem.Text = "No Outbid Items"
                ElseIf ctl.p_timeleft < AlertTime Then
                    Me.lblOutbidItem.Text = "Outbid Item Ending in " + ctl.p_timeleft.ToString + " Mins"
                Else
                    Me.lblOutbidItem.Text = "Outbid Items"
                End If
        End Select
    End Sub

    Private Sub AddToFlowPanel(ByVal fpnl As FlowLayoutPanel, ByVal ctlname As ctlItemViewDelegate)
        fpnl.Controls.Add(ctlname)
    End Sub

    Private Sub AddToPanel(ByVal pnl As Panel, ByVal ctlname As ctlItemViewDelegate)
        pnl.Controls.Add(ctlname)
    End Sub

    Private Sub MeShow()
        Me.Show()
    End Sub

    Property ShowTime() As Integer
        Get
            Return m_showtime
        End Get
        Set(ByVal value As Integer)
            m_showtime = value
        End Set
    End Property

    Property EventPriority() As Integer
        Get
            Return m_thisPriority
        End Get
        Set(ByVal value As Integer)
            m_thisPriority = value
        End Set
    End Property


    ''' <summary>
    ''' Sounds at most one alert from AllAlertsCollection per call. An alert whose RepeatSound is
    ''' set stays untriggered, so it is picked again and sounds again on every following call until
    ''' it is cancelled or marked triggered elsewhere. A failed watch sound is discarded silently,
    ''' while outbid and buying sound failures are reported through MsgBox3.
    ''' </summary>
    Public Sub RefreshAllItems()

        Dim NextAlertIndex As Integer = 0
        Dim NextTime As Date = DateAdd(DateInterval.Year, 1, Now)
        Dim g As Integer

        ' The earliest-ending alert that is neither triggered nor cancelled is picked, so only one
        ' sound plays per call. NextTime starts one year ahead, so an alert ending later than that
        ' is never picked, and NextAlertIndex stays 0 when nothing qualifies. The collection is
        ' 1-based.
        For g = 1 To AllAlertsCollection.Count
            If AllAlertsCollection(g).EndTime < NextTime And Not AllAlertsCollection(g).triggered And Not AllAlertsCollection(g).Cancelled Then
                NextAlertIndex = g
                NextTime = AllAlertsCollection(g).EndTime
            End If
        Next

        Dim bat As BuyingAlertType
        g = NextAlertIndex
        If NextAlertIndex > 0 Then
            ' Outbid alerts read the single OutBidAlerts settings; buying and watch alerts look up
            ' their settings through the alert's eventno.
            bat = CType(AllAlertsCollection(g), BuyingAlertType)
            If bat.AlertType = BuyingAlertsEnum.OutBid Then
                If OutBidAlerts.AlertSound <> "" Then
                    Try
                        PlaySound(SoundsDir + "\" + OutBidAlerts.AlertSound)
                    Catch ex As Exception
                        MsgBox3(ex.Message, MsgType.ProgramError)
                    End Try
                    If Not OutBidAlerts.RepeatSound Then
                        bat.Triggered = True
                        ' Removing and re-adding writes back the alert with Triggered set and
                        ' moves it to the end of the collection. This happens when RepeatSound is
                        ' off, or when no sound is configured. An alert with an empty sound is
                        ' marked triggered without playing anything.
                        AllAlertsCollection.Remove(g)
                        AllAlertsCollection.Add(bat)
                    End If
                Else
                    bat.Triggered = True
                    AllAlertsCollection.Remove(g)
                    AllAlertsCollection.Add(bat)
                End If
            ElseIf bat.AlertType = BuyingAlertsEnum.Buying Then
                If BuyingAlerts(AllAlertsCollection(g).eventno).AlertSound <> "" Then
                    Try
                        PlaySound(SoundsDir + "\" + BuyingAlerts(AllAlertsCollection(g).eventno).AlertSound)
                    Catch ex As Exception
                        MsgBox3(ex.Message, MsgType.ProgramError)
                    End Try
                    If Not BuyingAlerts(AllAlertsCollection(g).eventno).RepeatSound Then
                        bat.Triggered = True
                        AllAlertsCollection.Remove(g)
                        AllAlertsCollection.Add(bat)
                    End If
                Else
                    bat.Triggered = True
                    AllAlertsCollection.Remove(g)
                    AllAlertsCollection.Add(bat)
                End If
            ElseIf bat.AlertType = BuyingAlertsEnum.Watch Then
                If WatchingAlerts(AllAlertsCollection(g).eventno).AlertSound <> "" Then
                    Try
                        PlaySound(SoundsDir + "\" + WatchingAlerts(AllAlertsCollection(g).eventno).AlertSound)
                    Catch ex As Exception
                    End Try
                    If Not WatchingAlerts(AllAlertsCollection(g).eventno).RepeatSound Then
                        bat.Triggered = True
                        AllAlertsCollection.Remove(g)
                        AllAlertsCollection.Add(bat)
                    End If
                Else
                    bat.Triggered = True
                    AllAlertsCollection.Remove(g)
                    AllAlertsCollection.Add(bat)
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' Plays the sound for watch priority AlertPriority, then checks the list against the database.
    ''' SoundPlayed is set after the first play unless RepeatSound is on, which lets the sound
    ''' repeat on later calls. A hidden form is shown only when that priority is not closed, a sound
    ''' is configured and it has not yet played, so a priority with no sound never pops the form up.
    ''' </summary>
    Public Sub RefreshWatchItems(ByVal AlertPriority As Integer)
        m_LastWatchingItemAlert = AlertPriority
        If Not Me.Visible Then
            If Not WatchingAlertsClosed(m_LastWatchingItemAlert) Then
                If WatchingAlerts(m_LastWatchingItemAlert).AlertSound <> "" Then
                    If Not WatchingAlerts(m_LastWatchingItemAlert).SoundPlayed Then
                        Try
                            PlaySound(SoundsDir + "\" + WatchingAlerts(m_LastWatchingItemAlert).AlertSound)
                        Catch ex As Exception
                        End Try
                        If Not WatchingAlerts(m_LastWatchingItemAlert).RepeatSound Then
                            WatchingAlerts(m_LastWatchingItemAlert).SoundPlayed = True
                        End If
                        ' Showing the form raises VisibleChanged, which, once Initialized is set,
                        ' starts Timer1 and reloads every list.
                        Me.Invoke(New MethodInvoker(AddressOf MeShow))
                    End If
                End If
            End If
        Else
            ' When the main control reports that its item has ended, the closed and played flags
            ' for priorities 0 to 4 are reset before reloading, so alerts for the next item can
            ' sound and pop up again.
            If WatchControls(0).lblTimeLeft.Text = "Ended" Then
                ClearAllWatchAlerts()
                ReloadWatchItems()
            Else
                If WatchingAlerts(m_LastWatchingItemAlert).AlertSound <> "" Then
                    If Not WatchingAlerts(m_LastWatchingItemAlert).SoundPlayed Then
                        Try
                            PlaySound(SoundsDir + "\" + WatchingAlerts(m_LastWatchingItemAlert).AlertSound)
                        Catch ex As Exception
                        End Try
                        If Not WatchingAlerts(m_LastWatchingItemAlert).RepeatSound Then
                            WatchingAlerts(m_LastWatchingItemAlert).SoundPlayed = True
                        End If
                    End If
                End If
            End If
        End If


        ' Runs in every branch, so the list is checked even when no sound played; after the reload
        ' above it may find a difference and reload again.
        RefreshWatchItems2()

    End Sub

    ''' <summary>
    ''' Same flow as RefreshWatchItems, using BuyingAlerts, BuyingAlertsClosed and the bidding
    ''' controls.
    ''' </summary>
    Public Sub RefreshBuyingItems(ByVal AlertPriority As Integer)
        m_LastBuyingItemAlert = AlertPriority
        If Not Me.Visible Then
            If Not BuyingAlertsClosed(m_LastBuyingItemAlert) Then
                If BuyingAlerts(m_LastBuyingItemAlert).AlertSound <> "" Then
                    If Not BuyingAlerts(m_LastBuyingItemAlert).SoundPlayed Then
                        Try
                            PlaySound(SoundsDir + "\" + BuyingAlerts(m_LastBuyingItemAlert).AlertSound)
                        Catch ex As Exception
                        End Try
                        If Not BuyingAlerts(m_LastBuyingItemAlert).RepeatSound Then
                            BuyingAlerts(m_LastBuyingItemAlert).SoundPlayed = True
                        End If
                        Me.Invoke(New MethodInvoker(AddressOf MeShow))
                    End If
                End If
            End If
        Else
            If BiddingControls(0).lblTimeLeft.Text = "Ended" Then
                ClearAllBuyingAlerts()
                ReloadBuyingItems()
            Else
                If BuyingAlerts(m_LastBuyingItemAlert).AlertSound <> "" Then
                    If Not BuyingAlerts(m_LastBuyingItemAlert).SoundPlayed Then
                        Try
                            PlaySound(SoundsDir + "\" + BuyingAlerts(m_LastBuyingItemAlert).AlertSound)
                        Catch ex As Exception
                        End Try
                        If Not BuyingAlerts(m_LastBuyingItemAlert).RepeatSound Then
                            BuyingAlerts(m_LastBuyingItemAlert).SoundPlayed = True
                        End If
                    End If
                End If
            End If
        End If


        RefreshBiddingItems2()

    End Sub

    ''' <summary>
    ''' Same flow for outbid items, using the single OutBidAlerts entry and the OutbidAlertsClosed
    ''' flag instead of a priority index.
    ''' </summary>
    Public Sub RefreshOutBidItems()
        If Not Me.Visible Then
            If Not OutbidAlertsClosed Then
                If OutBidAlerts.AlertSound <> "" Then
                    If Not OutBidAlerts.SoundPlayed Then
                        Try
                            PlaySound(SoundsDir + "\" + OutBidAlerts.AlertSound)
                        Catch ex As Exception
                        End Try
                        If Not OutBidAlerts.RepeatSound Then
                            OutBidAlerts.SoundPlayed = True
                        End If
                        Me.Invoke(New MethodInvoker(AddressOf MeShow))
                    End If
                End If
            End If
        Else
            If OutbidControls(0).lblTimeLeft.Text = "Ended" Then
                ClearAllOutBidAlerts()
                ReloadOutBidItems()
            Else
                If OutBidAlerts.AlertSound <> "" Then
                    If Not OutBidAlerts.SoundPlayed Then
                        Try
                            PlaySound(SoundsDir + "\" + OutBidAlerts.AlertSound)
                        Catch ex As Exception
                        End Try
                        ' ClearAllOutBidAlerts does not reset SoundPlayed.
                        If Not OutBidAlerts.RepeatSound Then
                            OutBidAlerts.SoundPlayed = True
                        End If
                    End If
                End If
            End If
        End If

        RefreshOutbidItems2()

    End Sub

    ''' <summary>
    ''' Only reopens outbid alerts, since there is no per-priority entry to reset.
    ''' </summary>
    Private Sub ClearAllOutBidAlerts()
        OutbidAlertsClosed = False

    End Sub

    Private Sub ClearAllWatchAlerts()
        For g = 0 To 4
            WatchingAlertsClosed(g) = False
            WatchingAlerts(g).SoundPlayed = False
        Next
    End Sub

    Private Sub ClearAllBuyingAlerts()
        For g = 0 To 4
            BuyingAlertsClosed(g) = False
            BuyingAlerts(g).SoundPlayed = False

        Next

    End Sub


    ''' <summary>
    ''' Each reload that finds rows calls SetFormWidth, so the order matters. Example: with watch
    ''' and outbid rows but no buying rows, ThisCall ends as OutBid and only Button3 is shown.
    ''' </summary>
    Public Sub ReloadAllItems()
        ReloadWatchItems()
        ReloadBuyingItems()
        ReloadOutBidItems()
    End Sub

    ''' <summary>
    ''' Sizes the form to end 10 pixels past the right edge of the one button that is shown. Any
    ''' ThisCall value other than Watch or Bidding, including the unset default of 0, takes the
    ''' outbid layout. All three buttons run the same click code.
    ''' </summary>
    Private Sub SetFormWidth()
        If ThisCall = ThisCallEnum.Watch Then
            Me.Width = Button1.Left + Button1.Width + 10
            Button1.Visible = True
            Button2.Visible = False
            Button3.Visible = False
        ElseIf ThisCall = ThisCallEnum.Bidding Then
            Me.Width = Button2.Left + Button2.Width + 10
            Button1.Visible = False
            Button2.Visible = True
            Button3.Visible = False
        Else
            Me.Width = Button3.Left + Button3.Width + 10
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the watch list. It clears both panels on the form's thread, then loads the current
    ''' user's non-removed watched items that have not ended, earliest first. The first row fills
    ''' WatchControls(0) in the main panel and sets the form layout, and later rows go to the flow
    ''' panel until ten controls are used. An empty result leaves both panels empty and ThisCall
    ''' unchanged.
    ''' </summary>
    Public Sub ReloadWatchItems()

        Dim DelClear As DelegateClearFlowPanel
        DelClear = AddressOf ClearFlowPanel
        Me.Invoke(DelClear, New Object() {fpnlWatching})

        Dim DelClearPanel As DelegateClearPanel
        DelClearPanel = AddressOf ClearPanel
        Me.Invoke(DelClearPanel, New Object() {pnlWatchMain})

        Dim rsWatchingItems As Recordset
        rsWatchingItems = New Recordset
        ' WatchItems is rebuilt together with the controls so that RefreshWatchItems2 can compare
        ' ids position by position.
        WatchItems.Clear()

        rsWatchingItems.ActiveConnection = cnn
        rsWatchingItems.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String
        sql = "Select * from WatchList,Items where items.itemid=watchlist.itemid and removed=false and WatchList.userid=" & CurrentUserID.ToString
        ' Endtime is compared with the current UTC time, the same basis Timer1_Tick uses for
        ' p_EndTime. The invariant-culture MM/dd/yyyy format inside # delimiters keeps the date
        ' literal independent of the machine's regional settings.
        sql = sql & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        sql = sql & " Order by Endtime"

        rsWatchingItems.Open(sql)
        Dim count As Integer = 0
        Dim DelAddPanel As DelegateAddToPanel
        Dim DelAddFlowPanel As DelegateAddToFlowPanel
        If Not rsWatchingItems.EOF Then
            ThisCall = ThisCallEnum.Watch
            Dim ss As SetWidth = AddressOf SetFormWidth
            Me.Invoke(ss)

            Dim FI As New cFillItemView
            WatchItems.Add(rsWatchingItems.Fields("WatchList.ItemId").Value)
            FI.FillItemDelegate(rsWatchingItems, WatchControls(count), count, False)
            MeSleep()
            ' The first control is started before it is added to the main panel, whereas the loop
            ' below adds each control to the flow panel before starting it.
            WatchControls(count).Start()

            DelAddPanel = AddressOf AddToPanel
            Me.Invoke(DelAddPanel, New Object() {pnlWatchMain, WatchControls(count)})
            rsWatchingItems.MoveNext()
            count = count + 1
        End If
        ' count stops at 10, matching the ten controls created in Load; any further rows are left
        ' unread.
        Do While Not rsWatchingItems.EOF And count < 10
            WatchItems.Add(rsWatchingItems.Fields("Watchlist.ItemId").Value)
            Dim FI As New cFillItemView
            FI.FillItemDelegate(rsWatchingItems, WatchControls(count), count, False)
            DelAddFlowPanel = AddressOf AddToFlowPanel
            Me.Invoke(DelAddFlowPanel, New Object() {fpnlWatching, WatchControls(count)})
            MeSleep()
            WatchControls(count).Start()
            count = count + 1

            rsWatchingItems.MoveNext()
        Loop
        rsWatchingItems.Close()

    End Sub

    ''' <summary>
    ''' Reloads the watch list only when the database differs from what is shown; it never clears or
    ''' rebuilds on its own when the lists agree.
    ''' </summary>
    Public Sub RefreshWatchItems2()
        Dim rsWatchingItems As Recordset
        rsWatchingItems = New Recordset
        Dim Count As Integer = 0

        rsWatchingItems.ActiveConnection = cnn
        rsWatchingItems.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String
        sql = "Select * from WatchList,Items where items.itemid=watchlist.itemid and removed=false and WatchList.userid=" & CurrentUserID.ToString
        sql = sql & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        sql = sql & " Order by Endtime"

        rsWatchingItems.Open(sql)
        If rsWatchingItems.EOF Then
            rsWatchingItems.Close()
            Exit Sub
        End If
        Count = 1
        ' Only the first nine rows are compared with the ids already shown. A mismatch rebuilds
        ' the whole list, and so does a row count that differs from a shown list of fewer than
        ' ten items. An empty result exits early and leaves the shown items as they are.
        While Not rsWatchingItems.EOF And Count <= WatchItems.Count And Count < 10
            If WatchItems(Count) <> rsWatchingItems.Fields("WatchList.ItemId").Value Then
                rsWatchingItems.Close()
                ReloadWatchItems()
                Exit Sub
            End If
            Count = Count + 1
            rsWatchingItems.MoveNext()
        End While
        ' Example: with A, B, C shown and rows A, B, C, D returned, the loop matches three ids and
        ' leaves Count at 4 with a row left, and 4 exceeds 3, so the list reloads. With rows A, B
        ' returned, the loop hits EOF at Count 3, which does not exceed 3, so the list also
        ' reloads.
        If (rsWatchingItems.EOF And Count <= WatchItems.Count) Or (Not rsWatchingItems.EOF And Count > WatchItems.Count) Then
            rsWatchingItems.Close()
            ReloadWatchItems()
            Exit Sub
        End If
        rsWatchingItems.MoveFirst()
        rsWatchingItems.Close()
    End Sub

    ''' <summary>
    ''' Same steps as ReloadWatchItems but for the bid list, which has no removed filter. The first
    ''' row also sets the buying headline label, using the alert time of BuyingAlerts entry 2, the
    ''' same entry Timer1_Tick uses.
    ''' </summary>
    Public Sub ReloadBuyingItems()

        Dim DelClear As DelegateClearFlowPanel
        DelClear = AddressOf ClearFlowPanel
        Me.Invoke(DelClear, New Object() {fpnlBuying})

        Dim DelClearPanel As DelegateClearPanel
        DelClearPanel = AddressOf ClearPanel
        Me.Invoke(DelClearPanel, New Object() {pnlBuyingMain})

        Dim rsBidding As Recordset
        rsBidding = New Recordset
        BiddingItems.Clear()

        rsBidding.ActiveConnection = cnn
        rsBidding.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String

        sql = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        sql = sql & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        sql = sql & " Order by Endtime"

        rsBidding.Open(sql)
        Dim count As Integer = 0
        Dim DelAddPanel As DelegateAddToPanel
        DelAddPanel = AddressOf AddToPanel

        If Not rsBidding.EOF Then
            ThisCall = ThisCallEnum.Bidding
            Dim ss As SetWidth = AddressOf SetFormWidth
            Me.Invoke(ss)
            BiddingItems.Add(rsBidding.Fields("bidList.ItemId").Value)
            Dim FI As New cFillItemView
            FI.FillItemDelegate(rsBidding, BiddingControls(count), count, True)
            Me.Invoke(DelAddPanel, New Object() {pnlBuyingMain, BiddingControls(count)})
            MeSleep()

            BiddingControls(count).Start()

            Dim DelSetText As DelegateSetMainText
            DelSetText = AddressOf SetMainText
            Me.Invoke(DelSetText, New Object() {lblBuyingItemEnding, BiddingControls(count), BuyingAlerts(2).AlertTime})

            count = count + 1
            rsBidding.MoveNext()
        End If

        Dim DelAddFlowPanel As DelegateAddToFlowPanel
        DelAddFlowPanel = AddressOf AddToFlowPanel

        Do While Not rsBidding.EOF And count < 10
            Dim FI As New cFillItemView
            FI.FillItemDelegate(rsBidding, BiddingControls(count), count, True)
            BiddingItems.Add(rsBidding.Fields("bidList.ItemId").Value)
            Me.Invoke(DelAddFlowPanel, New Object() {fpnlBuying, BiddingControls(count)})
            MeSleep()

            BiddingControls(count).Start()

            count = count + 1
            rsBidding.MoveNext()
        Loop
        rsBidding.Close()

    End Sub

    ''' <summary>
    ''' Same comparison as RefreshWatchItems2, but against BiddingItems. With no items shown and at
    ''' least one row returned, the loop does not run, and the final check reloads because count 1
    ''' exceeds 0.
    ''' </summary>
    Public Sub RefreshBiddingItems2()
        Dim rsBidding As Recordset
        rsBidding = New Recordset
        Dim count As Integer = 0

        rsBidding.ActiveConnection = cnn
        rsBidding.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String
        sql = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        sql = sql & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        sql = sql & " Order by Endtime"

        rsBidding.Open(sql)
        If rsBidding.EOF Then
            rsBidding.Close()
            Exit Sub
        End If
        count = 1
        Do While Not rsBidding.EOF And count <= BiddingItems.Count And count < 10
            If BiddingItems(count) <> rsBidding.Fields("bidList.ItemId").Value Then
                rsBidding.Close()
                ReloadBuyingItems()
                Exit Sub
            End If
            count = count + 1
            rsBidding.MoveNext()
        Loop
        If (rsBidding.EOF And count <= BiddingItems.Count) Or (Not rsBidding.EOF And count > BiddingItems.Count) Then
            rsBidding.Close()
            ReloadBuyingItems()
            Exit Sub
        End If
        rsBidding.MoveFirst()
        rsBidding.Close()

    End Sub

    ''' <summary>
    ''' Outbid items are bid-list rows for the current user whose high bidder is someone else, so
    ''' they form a subset of the buying list. Each control is given a red panel color, and the
    ''' first row also sets the outbid headline label.
    ''' </summary>
    Public Sub ReloadOutBidItems()

        Dim rsOutBid As Recordset
        rsOutBid = New Recordset
        OutbidItems.Clear()

        Dim DelClear As DelegateClearFlowPanel
        DelClear = AddressOf ClearFlowPanel
        Me.Invoke(DelClear, New Object() {fpnlOutbid})

        Dim DelClearPanel As DelegateClearPanel
        DelClearPanel = AddressOf ClearPanel
        Me.Invoke(DelClearPanel, New Object() {pnlOutbidMain})

        rsOutBid.ActiveConnection = cnn
        rsOutBid.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String

        sql = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        sql = sql & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        ' Single quotes in the user name are doubled so that the name stays inside the SQL string
        ' literal.
        sql = sql & " AND (HighBidderUserId <> '" & Replace(CurrentUserName, "'", "''") & "') "
        sql = sql & " Order by Endtime"

        rsOutBid.Open(sql)
        Dim count As Integer = 0
        Dim DelAddPanel As DelegateAddToPanel
        DelAddPanel = AddressOf AddToPanel
        If Not rsOutBid.EOF Then
            ThisCall = ThisCallEnum.OutBid
            Dim ss As SetWidth = AddressOf SetFormWidth
            Me.Invoke(ss)
            Dim FI As New cFillItemView
            FI.FillItemDelegate(rsOutBid, OutbidControls(count), count, False)
            OutbidItems.Add(rsOutBid.Fields("bidList.ItemId").Value)
            Me.Invoke(DelAddPanel, New Object() {pnlOutbidMain, OutbidControls(count)})
            MeSleep()
            OutbidControls(count).p_panelcolor = Color.Red
            OutbidControls(count).Start()

            Dim DelSetText As DelegateSetMainText
            DelSetText = AddressOf SetMainText
            Me.Invoke(DelSetText, New Object() {lblOutbidItem, OutbidControls(count), OutBidAlerts.AlertTime})
            rsOutBid.MoveNext()
            count = count + 1
        End If

        Dim DelAddFlowPanel As DelegateAddToFlowPanel
        DelAddFlowPanel = AddressOf AddToFlowPanel

        Do While Not rsOutBid.EOF And count < 10
            Dim FI As New cFillItemView
            FI.FillItemDelegate(rsOutBid, OutbidControls(count), count, False)
            OutbidItems.Add(rsOutBid.Fields("bidList.ItemId").Value)
            Me.Invoke(DelAddFlowPanel, New Object() {fpnlOutbid, OutbidControls(count)})
            MeSleep()
            OutbidControls(count).p_panelcolor = Color.Red
            OutbidControls(count).Start()

            count = count + 1
            rsOutBid.MoveNext()
        Loop
        rsOutBid.Close()


    End Sub

    ''' <summary>
    ''' Same comparison for outbid items, except that both ids are converted to String before
    ''' comparing.
    ''' </summary>
    Public Sub RefreshOutbidItems2()
        Dim rsOutBid As Recordset
        rsOutBid = New Recordset
        Dim count As Integer = 0

        rsOutBid.ActiveConnection = cnn
        rsOutBid.CursorType = CursorTypeEnum.adOpenStatic
        Dim sql As String
        sql = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & CurrentUserID.ToString
        sql = sql & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        sql = sql & " AND (HighBidderUserId <> '" & Replace(CurrentUserName, "'", "''") & "') "
        sql = sql & " Order by Endtime"

        rsOutBid.Open(sql)
        If rsOutBid.EOF Then
            rsOutBid.Close()
            Exit Sub
        End If
        count = 1
        ' An empty shown list with rows present leads to the same reload that the final check
        ' would produce.
        If OutbidItems.Count = 0 Then
            rsOutBid.Close()
            ReloadOutBidItems()
            Exit Sub
        End If
        Do While Not rsOutBid.EOF And count <= OutbidItems.Count And count < 10
            Dim st1 As String = OutbidItems(count)
            Dim st2 As String = rsOutBid.Fields("bidList.ItemId").Value
            If st1 <> st2 Then
                rsOutBid.Close()
                ReloadOutBidItems()
                Exit Sub
            End If
            count = count + 1

            rsOutBid.MoveNext()
        Loop
        If (rsOutBid.EOF And count <= OutbidItems.Count) Or (Not rsOutBid.EOF And count > OutbidItems.Count) Then
            rsOutBid.Close()
            ReloadOutBidItems()
            Exit Sub
        End If
        rsOutBid.MoveFirst()
        rsOutBid.Close()
    End Sub

    ''' <summary>
    ''' Each click opens a new web window for the item, with its refresh interval taken from
    ''' WebWindowRefreshTime; the two handlers below do the same for the other lists.
    ''' </summary>
    Private Sub ItemWatchingClicked(ByVal itemid As Long, ByVal viewitemURL As String)
        Dim fww As New frmWebWindow
        fww.p_intervaltimer = WebWindowRefreshTime
        fww.SetItemId = itemid.ToString
        fww.SetViewItemURL = viewitemURL
        fww.Show()

    End Sub

    Private Sub ItemBuyingClicked(ByVal itemid As Long, ByVal viewitemURL As String)
        Dim fww As New frmWebWindow
        fww.p_intervaltimer = WebWindowRefreshTime
        fww.SetItemId = itemid.ToString
        fww.SetViewItemURL = viewitemURL
        fww.Show()

    End Sub

    Private Sub ItemOutbidClicked(ByVal itemid As Long, ByVal viewitemURL As String)
        Dim fww As New frmWebWindow
        fww.p_intervaltimer = WebWindowRefreshTime
        fww.SetItemId = itemid.ToString
        fww.SetViewItemURL = viewitemURL
        fww.Show()

    End Sub

    Private Sub frmBuyingAlert_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated


    End Sub

    ''' <summary>
    ''' Creates ten controls per list and wires their click events once. The Reload methods reuse
    ''' these instances, so this handler must run before any reload.
    ''' </summary>
    Private Sub frmBuyingAlert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SkinForm(Me)
        For g As Integer = 0 To 9
            WatchControls(g) = New ctlItemViewDelegate
            BiddingControls(g) = New ctlItemViewDelegate
            OutbidControls(g) = New ctlItemViewDelegate
            AddHandler WatchControls(g).ControlClicked, AddressOf ItemWatchingClicked
            AddHandler BiddingControls(g).ControlClicked, AddressOf ItemBuyingClicked
            AddHandler OutbidControls(g).ControlClicked, AddressOf ItemOutbidClicked
        Next
    End Sub

    ''' <summary>
    ''' Hiding the form stops the timer. Showing it starts the timer at 60000 ms, runs one tick at
    ''' once and then reloads every list. Because that tick runs before the reload, its labels come
    ''' from the controls as they were before the reload.
    ''' </summary>
    Private Sub frmBuyingAlert_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Initialized Then Exit Sub
        If Me.Visible Then
            Timer1.Interval = 1 * 60000
            Timer1.Enabled = True
            Timer1_Tick(sender, e)
            ReloadAllItems()

        Else
            Timer1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' The headline updates are wrapped in a Try that discards any error. Then each list whose main
    ''' item's end time has passed is handled. Its p_ItemId is set to 0 first, so an ended item that
    ''' has already been handled cannot trigger another reload on later ticks. Each of the three
    ''' checks can call ReloadAllItems, which rebuilds all three lists.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Dim DelSetText As DelegateSetMainText
        Dim DelSetBuyingText As DelegateSetMainText
        Try
            DelSetText = AddressOf SetMainText
            ' lblOutbidItem is not updated here; only ReloadOutBidItems sets it.
            Me.Invoke(DelSetText, New Object() {lblWatchItemEnding, WatchControls(0), WatchingAlerts(2).AlertTime})

            DelSetBuyingText = AddressOf SetMainText
            Me.Invoke(DelSetBuyingText, New Object() {lblBuyingItemEnding, BiddingControls(0), BuyingAlerts(2).AlertTime})
        Catch ex As Exception

        End Try
        ' p_EndTime is compared with UTC time, matching the Endtime filter in the reload queries.
        If WatchControls(0).p_EndTime < Now.ToUniversalTime And WatchControls(0).p_ItemId <> 0 Then
            WatchControls(0).p_ItemId = 0
            ReloadAllItems()
        End If
        If BiddingControls(0).p_EndTime < Now.ToUniversalTime And BiddingControls(0).p_ItemId <> 0 Then
            BiddingControls(0).p_ItemId = 0
            ReloadAllItems()
        End If
        If OutbidControls(0).p_EndTime < Now.ToUniversalTime And OutbidControls(0).p_ItemId <> 0 Then
            OutbidControls(0).p_ItemId = 0
            ReloadAllItems()
        End If
    End Sub

    ''' <summary>
    ''' Marks every alert in AllAlertsCollection as triggered, so RefreshAllItems finds nothing left
    ''' to sound. The items are copied out, changed and added back in their original order rather
    ''' than edited in place. The array is sized ctr + 1 and slot 0 is left empty, so its indices
    ''' match the 1-based collection.
    ''' </summary>
    Private Sub CancelAlertSounds()
        Dim ctr As Integer = AllAlertsCollection.Count()
        Dim bat(ctr) As BuyingAlertType
        For g = 1 To ctr
            bat(g) = AllAlertsCollection(g)
            bat(g).Triggered = True
        Next
        AllAlertsCollection.Clear()
        For g = 1 To ctr
            AllAlertsCollection.Add(bat(g))
        Next
    End Sub


    ''' <summary>
    ''' Closing the form silences all pending alerts; the hide raises VisibleChanged, which stops
    ''' Timer1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CancelAlertSounds()
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        CancelAlertSounds()
        Me.Hide()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        CancelAlertSounds()
        Me.Hide()
    End Sub


End Class
