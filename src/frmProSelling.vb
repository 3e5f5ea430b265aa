' Main selling window: a tree of selling views on the left swaps a child form into the right-hand
' panel, while a timer polls for selling alerts and refreshes the status bar. On load it sets up
' the shared eBay API context, starts the background checks in ThreadPro, builds the tree and
' shows the Selling view; changing account stops and restarts those checks around the context
' change. Closing normally hides the window to the tray icon, only the exit commands set bExit so
' FormClosing really shuts down, and a Windows shutdown bypasses both. A separate, hidden alert
' form holds watched, bid-on and outbid item lists that the Reload methods rebuild from the
' database only when the listed item ids change, and ReloadItemsCheckAlerts plays at most one
' alert sound per call.
Imports ADODB
Imports VB = Microsoft.VisualBasic

Public Class frmProSelling

    Private Const WM_ENDSESSION As Integer = &H16
    ''' <summary>
    ''' Windows sends this message (0x11) to ask whether the session may end; WndProc compares every
    ''' incoming message against it to detect logoff or shutdown.
    ''' </summary>
    Private Shared WM_QUERYENDSESSION As Integer = &H11
    ''' <summary>
    ''' API context used by this form and handed to the dialogs it opens; Load and the account
    ''' change both re-publish it to cContext.Context so the rest of the program uses the same one.
    ''' </summary>
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Starts as an empty Form so the first ShowEntityForm call always has a form to Close before
    ''' putting the real child view in its place.
    ''' </summary>
    Private WithEvents f_SubForm As Form = New Form
    ''' <summary>
    ''' Built once in InitializeTaskbarNotifier and reused for every selling alert popup.
    ''' </summary>
    Private WithEvents SellingNotifier As TaskBarNotifier
    ''' <summary>
    ''' Alert window for buying activity; it is created with this form, and the Reload methods fill
    ''' its main and flow panels.
    ''' </summary>
    Public frm_BuyingAlerts As frmBuyingAlert = New frmBuyingAlert
    ''' <summary>
    ''' False means a close request only hides the window to the tray; the exit menu commands set it
    ''' to True before calling Close.
    ''' </summary>
    Private bExit As Boolean = False
    ''' <summary>
    ''' Set when Windows is ending the session so FormClosing lets the close go through without
    ''' hiding or prompting.
    ''' </summary>
    Private osexit As Boolean = False
    Private ViewTriggered As String = ""

    ''' <summary>
    ''' Item ids shown in the watch panels, in end-time order, at most 10; the Collection is
    ''' 1-based, and the ids are used both to detect list changes and to check time left.
    ''' </summary>
    Private WatchItems As Collection = New Collection
    Private BiddingItems As Collection = New Collection
    ''' <summary>
    ''' Item ids shown in the outbid panels, at most 10, with the soonest-ending first.
    ''' </summary>
    Private OutbidItems As Collection = New Collection

    Private ItemId As String = ""


    ''' <summary>
    ''' Runs on NodeMouseClick, so clicking any node, including the one already shown, rebuilds the
    ''' right-hand view.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, _
                                   ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) _
                             Handles tv1.NodeMouseClick

        ' LoadTreeView stores the entity type in each node's Tag, and that value decides which
        ' child form is shown.
        Dim oType As cEntities.SellingEntityType = e.Node.Tag

        ShowEntityForm(oType)


    End Sub
    ''' <summary>
    ''' Attached to the cEntities.ShowEntity event in Load so code outside this form can switch the
    ''' displayed view.
    ''' </summary>
    Private Sub ChangeEntity(entity As cEntities.SellingEntityType)

        ShowEntityForm(entity)

    End Sub


    ''' <summary>
    ''' Rebuilds the navigation tree from scratch; each node carries its SellingEntityType in Tag
    ''' for the click handler.
    ''' </summary>
    Private Sub LoadTreeView()
        Dim i As Integer
        tv1.Nodes.Clear()

        ' One node object is reused as a template: its properties are changed and a clone is added
        ' each time, so every node in the tree is a separate object.
        Dim oTreeNode As New TreeNode

        oTreeNode.Text = "Selling"
        oTreeNode.Name = "nodSelling"
        oTreeNode.Tag = cEntities.SellingEntityType.Selling
        ' Adding the template itself would put the same node in the tree twice; Clone gives each
        ' entry its own node.
        tv1.Nodes.Add(oTreeNode.Clone)

        oTreeNode.Text = "Sold"
        oTreeNode.Name = "nodSold"
        oTreeNode.Tag = cEntities.SellingEntityType.SoldItems
        ' i keeps the index of the Sold root node, so the order-status nodes below become its
        ' children.
        i = tv1.Nodes.Add(oTreeNode.Clone)

        '------------------------------------------------------------------------

        oTreeNode.Text = "Awaiting Checkout"
        oTreeNode.Name = "nodAwaitingCheckout"
        oTreeNode.Tag = cEntities.SellingEntityType.AwaitingCheckout
        ' The checkout, payment, shipping and Second Chance nodes are added under tv1.Nodes(i),
        ' the Sold node, not at root level.
        tv1.Nodes(i).Nodes.Add(oTreeNode.Clone)

        oTreeNode.Text = "Awaiting Payment"
        oTreeNode.Name = "nodAwaitingPayment"
        oTreeNode.Tag = cEntities.SellingEntityType.AwaitingPayment
        tv1.Nodes(i).Nodes.Add(oTreeNode.Clone)

        oTreeNode.Text = "Payment Pending"
        oTreeNode.Name = "nodPaymentPending"
        oTreeNode.Tag = cEntities.SellingEntityType.PaymentPending
        tv1.Nodes(i).Nodes.Add(oTreeNode.Clone)

        oTreeNode.Text = "Awaiting Shipping"
        oTreeNode.Name = "nodAwaitingShipping"
        oTreeNode.Tag = cEntities.SellingEntityType.AwaitingShipping
        tv1.Nodes(i).Nodes.Add(oTreeNode.Clone)

        oTreeNode.Text = "Shipped"
        oTreeNode.Name = "nodShipped"
        oTreeNode.Tag = cEntities.SellingEntityType.Shipped
        tv1.Nodes(i).Nodes.Add(oTreeNode.Clone)


        '------------------------------------------------------------------------

        oTreeNode.Text = "Second Chance"
        oTreeNode.Name = "nodSecondChance"
        oTreeNode.Tag = cEntities.SellingEntityType.SecondChanceOffer
        ' i still points at Sold here, so Second Chance is also a child of Sold; the next root Add
        ' overwrites i.
        tv1.Nodes(i).Nodes.Add(oTreeNode.Clone)

        oTreeNode.Text = "Unsold"
        oTreeNode.Name = "nodUnsold"
        oTreeNode.Tag = cEntities.SellingEntityType.Unsold
        i = tv1.Nodes.Add(oTreeNode.Clone)

        '------------------------------------------------------------------------

        oTreeNode.Text = "Feedback"
        oTreeNode.Name = "nodFeedback"
        oTreeNode.Tag = cEntities.SellingEntityType.Feedback
        i = tv1.Nodes.Add(oTreeNode.Clone)

        '------------------------------------------------------------------------

        oTreeNode.Text = "Scheduled Items"
        oTreeNode.Name = "nodScheduledItems"
        oTreeNode.Tag = cEntities.SellingEntityType.ScheduledItems
        i = tv1.Nodes.Add(oTreeNode.Clone)

        '---------------------------------------------------------------------------------------

        oTreeNode.Text = "Stats"
        oTreeNode.Name = "nodStats"
        oTreeNode.Tag = cEntities.SellingEntityType.Stats
        i = tv1.Nodes.Add(oTreeNode.Clone)

        ' Expanding everything shows the Sold sub-nodes without the user opening them.
        tv1.ExpandAll()


    End Sub

    ''' <summary>
    ''' Intercepts window messages so a Windows logoff or shutdown closes the form instead of hiding
    ''' it to the tray.
    ''' </summary>
    <System.Security.Permissions.PermissionSet(System.Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
    Protected Overrides Sub WndProc(ByRef m As Message)

        If (m.Msg = WM_QUERYENDSESSION) Then
            ' The flag must be set before Close, because FormClosing reads it to skip its
            ' hide-to-tray cancel.
            osexit = True
            Me.Close()
        End If
        ' Every message, including the end-session query, is still passed to the base handler for
        ' normal processing.
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' Three outcomes: during a session end nothing is done and the close proceeds; a normal close
    ''' with bExit False is cancelled and the window is hidden to the tray; a real exit may ask for
    ''' confirmation during an upload, then cleans up and lets the form close.
    ''' </summary>
    Private Sub frmProSelling_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If osexit = True Then
            Exit Sub
        End If
        If bExit = False Then
            ' Cancelling the close keeps the form alive so the timers and background checks keep
            ' running while it sits in the tray.
            e.Cancel = True
            NotifyIcon1.Visible = True
            Me.Hide()
        Else
            ' The .bmp files are deleted only after this prompt, so they stay if the user
            ' answers No and stays.
            If g_UploadInProgress = True Then
                Dim a As DialogResult
                a = MsgBox("Are you sure you want to exit", _
                            MsgBoxStyle.YesNo, _
                            "An upload to the server is in progress")
                If a = Windows.Forms.DialogResult.No Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
            Try
                ' Kill raises an error when no file matches the pattern, so Dir is checked first;
                ' any remaining error, such as a locked file, is ignored so exiting continues.
                If Dir("c:\DalriRa\UploadImages\*.bmp") <> "" Then
                    Kill("c:\DalriRa\UploadImages\*.bmp")
                End If
            Catch ex As Exception

            End Try

            NotifyIcon1.Visible = False
            ' The tray icon is hidden and disposed so it does not stay in the notification area
            ' after the process ends.
            NotifyIcon1.Dispose()
            UpdateTimer.Enabled = False
            ' The buying alert form is closed here as well, since it was shown separately in Load
            ' and is not a child of this form.
            frm_BuyingAlerts.Close()

        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        RestoreWindow()
    End Sub


    Private Sub tsmiRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRestore.Click
        RestoreWindow()
    End Sub

    ''' <summary>
    ''' Exiting from the tray menu sets bExit without the confirmation that the main Exit menu item
    ''' shows.
    ''' </summary>
    Private Sub tsmiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        bExit = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Brings the form back from the tray by showing it fully transparent and letting Timer1 fade
    ''' it in.
    ''' </summary>
    Private Sub RestoreWindow()
        SetLocation()
        NotifyIcon1.Visible = False
        ' Opacity starts at zero so the window does not flash at full strength before the fade
        ' begins.
        Me.Opacity = 0
        Me.Show()
        Timer1.Interval = 10
        Timer1.Enabled = True
        Me.WindowState = FormWindowState.Normal
        Me.Focus()
        Me.Show()
    End Sub

    ''' <summary>
    ''' Raises opacity by 0.01 per tick, at the 10 ms interval set in RestoreWindow, until it passes
    ''' [Global].MaxAlertOpacity; with a limit of 0.5 the timer stops after 51 ticks, when opacity
    ''' reaches 0.51.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity = Me.Opacity + 0.01

        If Me.Opacity > [Global].MaxAlertOpacity Then
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub SetLocation()

    End Sub

    Private Sub tsmiShowWatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShowWatch.Click
        frm_BuyingAlerts.Show()
    End Sub

    Private Sub tsmiShowSelling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiShowSelling.Click
        frm_Alert.Show()
    End Sub

    ''' <summary>
    ''' Fetches ship-to location details for each site code from 0 to 30, one site at a time, and
    ''' then restores the context's original site.
    ''' </summary>
    Private Sub reloadShipToLocations()
        Dim i As Integer
        Dim oGetDetail As cGeteBayDetails

        ' The current site is saved first because the loop changes the Site on the shared context.
        Dim oSite As eBay.Service.Core.Soap.SiteCodeType = cContext.Context.Site
        oGetDetail = New cGeteBayDetails
        oGetDetail.context = cContext.Context

        ' Each site is tried separately and any error is ignored, so one failing site does not
        ' stop the rest; codes 14 and 24 are skipped.
        For i = 0 To 30
            Try
                Select Case i
                    Case 14, 24
                        ' not supported

                    Case Else
                        ' oGetDetail.context is cContext.Context, so this changes the site on the
                        ' shared context; that is why the saved site is put back at the end.
                        oGetDetail.context.Site = i
                        oGetDetail.GeteBayDetailsShipToLocations()

                End Select
            Catch ex As Exception

            End Try
        Next
        cContext.Context.Site = oSite

    End Sub

    ''' <summary>
    ''' Order matters: the context must be set up before the background checks start and before any
    ''' view or account combo reads it.
    ''' </summary>
    Private Sub frmSelling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lets other code switch the displayed view through the cEntities.ShowEntity event.
        AddHandler cEntities.ShowEntity, AddressOf ChangeEntity

        Context = cContext.Context

        ' InitializeDalriRa works on Context, and the result is published back to cContext.Context
        ' so the shared copy and this form's copy match.
        InitializeDalriRa(Context)
        cContext.Context = Context

        ' The ship-to reload runs only when updateShipToLocations is set, because it makes one
        ' request per site.
        If updateShipToLocations Then
            Me.reloadShipToLocations()
        End If

        ' ThreadPro needs the context before StartChecks, since the checks use it.
        [Global].ThreadPro.context = Context

        ThreadPro.StartChecks()

        LoadTreeView()

        ' The Selling view is the default shown in the right-hand panel at startup.
        ShowEntityForm(cEntities.SellingEntityType.Selling)
        Me.Visible = True

        InitializeTaskbarNotifier()

        ShowTrialStatus()
        ' UpdateTimer polls alerts only after the notifier exists, because its Tick can show a
        ' notifier popup.
        UpdateTimer.Enabled = True

        Me.InitializeUsersCombo()

        [Global].UpdateStatusBar(hbSold.Text, hbSelling.Text, hbWatching.Text)

        ' Showing and immediately hiding the alert form creates its window once without leaving it
        ' on screen; Initialized is set only after that.
        frm_BuyingAlerts.Visible = False
        frm_BuyingAlerts.Show()
        frm_BuyingAlerts.Hide()
        frm_BuyingAlerts.Initialized = True
    End Sub

    ''' <summary>
    ''' In trial mode the title shows the days left, counted as DateDiff plus one: if the
    ''' subscription ends later today DateDiff is 0 and the title reads 1 days remaining; if it ends
    ''' tomorrow it reads 2.
    ''' </summary>
    Private Sub ShowTrialStatus()
        If cSubscriptions.TrialMode Then
            Me.Text = "DalriRa Pro Trial - " & _
                DateDiff(DateInterval.Day, Now, cSubscriptions.SubscriptionEnd) + 1 _
                & " days remaining"
            tsbSubscribeToFull.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Refills the account combo from cAccounts, with the account name as text and the user id as
    ''' item data, and selects the current user.
    ''' </summary>
    Private Sub InitializeUsersCombo()

        tscboUsers.Items.Clear()

        Dim oColUsers As Collection = cAccounts.GetAllAccounts
        Dim oUser As cAccounts.AccountDetailsType
        For Each oUser In oColUsers
            With oUser
                Me.tscboUsers.Items.Add(New ComboListBox(oUser.AccountName, oUser.UserId))
            End With
        Next

        ' The index comes from matching CurrentUserID against the item data in the combo.
        Me.tscboUsers.SelectedIndex = GetToolStripComboIndex([Global].CurrentUserID, tscboUsers)

    End Sub

    ''' <summary>
    ''' Loads the skin and close-button bitmaps, using magenta as the transparent colour, and sets
    ''' where the title and text are drawn on the skin.
    ''' </summary>
    Private Sub InitializeTaskbarNotifier()
        SellingNotifier = New TaskBarNotifier()

        ' Set the skin's bitmap
        SellingNotifier.SetBackgroundBitmap(My.Resources.Skin, Color.FromArgb(255, 0, 255))

        ' Set the close button's bitmap, 
        ' its transparent color 
        ' and the mouse hovering buttonbitmap
        SellingNotifier.SetCloseBitmap(My.Resources.close, _
                                      Color.FromArgb(255, 0, 255), _
                                      New Point(280, 57))

        ' Set the text area
        SellingNotifier.TitleRectangle = New Rectangle(150, 57, 125, 28)
        SellingNotifier.TextRectangle = New Rectangle(75, 92, 215, 55)

    End Sub

    ''' <summary>
    ''' Replaces the child form in the right panel with the one for the chosen entity; every branch
    ''' closes the old form, creates the new one, makes it non-top-level, puts it in
    ''' SplitContainer1.Panel2 filling the panel, shows it and then sets its Text to Initialize.
    ''' </summary>
    Private Sub ShowEntityForm(ByVal entity As cEntities.SellingEntityType)
        Try
            ' CurrentSellingEntity is set before the form is built, so a form shared by several
            ' entity types, as frmProSold is, can read which one was chosen.
            CurrentSellingEntity = entity

            Select Case entity
                Case cEntities.SellingEntityType.Selling
                    f_SubForm.Close()
                    f_SubForm = New frmProAllSelling
                    ' TopLevel must be False before a Form can be placed inside another control as
                    ' a child.
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                ' Sold and the five order-status nodes all open frmProSold; only
                ' CurrentSellingEntity differs between them.
                Case cEntities.SellingEntityType.SoldItems, _
                cEntities.SellingEntityType.AwaitingCheckout, _
                cEntities.SellingEntityType.AwaitingPayment, _
                cEntities.SellingEntityType.PaymentPending, _
                cEntities.SellingEntityType.AwaitingShipping, _
                cEntities.SellingEntityType.Shipped
                    f_SubForm.Close()
                    f_SubForm = New frmProSold
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.SecondChanceOffer
                    f_SubForm.Close()
                    f_SubForm = New frmProSecondChance
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.Unsold
                    f_SubForm.Close()
                    f_SubForm = New frmProUnsold
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"

                Case cEntities.SellingEntityType.Feedback
                    f_SubForm.Close()
                    f_SubForm = New frmProFeedback
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    ' Only the Feedback view has its border removed explicitly.
                    f_SubForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.ScheduledItems
                    f_SubForm.Close()
                    f_SubForm = New frmProScheduleListings
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                ' PendingListing, AwaitingFeedback and SavedListings create no form, so the
                ' current child stays visible while CurrentSellingEntity still changes.
                Case cEntities.SellingEntityType.PendingListing

                Case cEntities.SellingEntityType.Inventory
                    f_SubForm.Close()
                    f_SubForm = New frmProInventory
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2

                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.AutomationRules
                    f_SubForm.Close()
                    f_SubForm = New frmProAutomation
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.Vendors
                    f_SubForm.Close()
                    f_SubForm = New frmProVendors
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.Stats
                    f_SubForm.Close()
                    f_SubForm = New frmProStats
                    f_SubForm.TopLevel = False
                    f_SubForm.Parent = SplitContainer1.Panel2
                    f_SubForm.Dock = DockStyle.Fill
                    f_SubForm.Show()
                    f_SubForm.Text = "Initialize"
                Case cEntities.SellingEntityType.AwaitingFeedback

                Case cEntities.SellingEntityType.SavedListings

            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub AdminToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdminToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Each tick asks Alert for the latest selling alert summary, may pop a notifier or restore the
    ''' window depending on its priority, and always refreshes the status bar.
    ''' </summary>
    Private Sub UpdateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick

        Dim a = Alert.GetSellingAlerts()

        If a.numItems > 0 Then
            ' A lower Priority number is more urgent: an alert is shown when its priority is at or
            ' below ShowLevel, so with ShowLevel 2 an alert of priority 1 or 2 pops up and one of
            ' priority 3 does not.
            If a.Priority <= Alert.ShowLevel Then
                Me.ShowSellingAlertNotifier(a.numItems, a.AlertType)
            End If
            ' A separate, usually stricter, RestoreLevel decides whether the window is also set
            ' back to normal size.
            If a.Priority <= Alert.RestoreLevel Then
                Me.WindowState = FormWindowState.Normal
            End If
        End If

        [Global].UpdateStatusBar(hbSold.Text, hbSelling.Text, hbWatching.Text)

    End Sub
    ''' <summary>
    ''' Builds the popup title from the alert type and count; question alerts stay for 30 seconds,
    ''' all others for 10.
    ''' </summary>
    Private Sub ShowSellingAlertNotifier(ByVal NumItems As Integer, ByVal AlertType As Alert.AlertType)
        Dim sCaption As String = ""
        Dim tPopup As Integer = 10
        Select Case AlertType
            Case Alert.AlertType.sBid
                sCaption = "bid"
            Case Alert.AlertType.sSellQuestion
                sCaption = "question"
                tPopup = 30
            Case Alert.AlertType.sWatcher
                sCaption = "watcher"
            Case Alert.AlertType.sSellItemSold
                sCaption = "sold item"
            Case Alert.AlertType.sCheckoutComplete
                sCaption = "checkout complete item"
            Case Alert.AlertType.sPaid
                sCaption = "paid item"
        End Select

        ' The caption gets an s when more than one item is involved: 3 question alerts give the
        ' title 3 new questions.
        sCaption = sCaption & IIf(NumItems > 1, "s", "")


        With SellingNotifier
            .NormalTitleColor = Color.Black
            .HoverTitleColor = Color.Black
            .NormalContentColor = Color.Yellow
            .HoverContentColor = Color.White
            .CloseButtonClickEnabled = True
            .TitleClickEnabled = False
            .TextClickEnabled = True
            .DrawTextFocusRect = False
            .KeepVisibleOnMouseOver = True
            .ReShowOnMouseOver = True

            ' tPopup is in seconds and is multiplied to milliseconds for the middle argument, so a
            ' question alert passes 30000.
            .Show(NumItems.ToString & " new " & sCaption, _
                    "Click here to go to selling status", _
                    500, tPopup * 1000, 500)


        End With

    End Sub

    ''' <summary>
    ''' Switches the active account: the alert timer and background checks are stopped first so
    ''' nothing polls with the old context, then the context is rebuilt for the new user and polling
    ''' restarts.
    ''' </summary>
    Private Sub tsbChangeUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbChangeUser.Click

        ' The user id is read from the item data stored in each combo entry by
        ' InitializeUsersCombo.
        Dim iUserid As Integer = tscboUsers.SelectedItem.itemdata

        ' Choosing the account already in use does nothing, so checks are not restarted
        ' needlessly.
        If iUserid = [Global].CurrentUserID Then Exit Sub

        ' ChangeUserInProgress stays True for the whole switch and is cleared only after the timer
        ' is running again.
        ChangeUserInProgress = True
        UpdateTimer.Enabled = False

        ThreadPro.StopChecks()

        cAccounts.SetCurrentUserId(iUserid)

        InitializeDalriRa(Context)
        cContext.Context = Context

        ThreadPro.context = Context
        ThreadPro.RestartChecks()

        UpdateTimer.Enabled = True
        ChangeUserInProgress = False
        ' The view is rebuilt at the end so it shows the new account's selling data.
        ShowEntityForm(cEntities.SellingEntityType.Selling)

    End Sub

    ''' <summary>
    ''' Reads the message folders and writes alerts for every message in any folder that has new
    ''' messages.
    ''' </summary>
    Private Sub tsbCheckMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCheckMessages.Click

        Dim oMessages As New cMyMessages
        oMessages.Context = cContext.Context

        Dim oColFolders As ArrayList = oMessages.ReadMessageFolders

        Dim oFolder As cMyMessages.FolderType
        Dim sFoldername As String
        For Each oFolder In oColFolders
            With oFolder
                sFoldername = .FolderName

                If .NewMessageCount > 0 Then
                    oMessages.WriteAllMessagesAlerts(.FolderId)
                End If
            End With

        Next

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Dim oInvoice As New frmProInvoice
        oInvoice.ShowDialog()

    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click

        Dim oAdminControl As New frmAdminControl
        oAdminControl.Context = Me.Context
        oAdminControl.ShowDialog()
        Me.InitializeUsersCombo()

    End Sub

    Private Sub WatchListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WatchListToolStripMenuItem.Click
        frmWatch.Context = Me.Context
        frmWatch.Show()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click

        Dim oForm As New frmSearch
        oForm.Context = Context
        oForm.Show()

    End Sub

    Private Sub MisspelledToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MisspelledToolStripMenuItem.Click

        Dim oMisSpelled As New frmMisspelled
        oMisSpelled.ShowDialog()
        oMisSpelled.Dispose()

    End Sub

    ''' <summary>
    ''' The sound file is SoundsDir plus the file name for the given alert level; any error, such as
    ''' a bad index or missing file, is ignored so a failed sound never stops alert processing.
    ''' </summary>
    Private Sub PlayWatchSound(ByVal alertid As Integer)

        Try
            PlaySound([Global].SoundsDir & "\" & WatchingAlerts(alertid).AlertSound)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PlayBiddingSound(ByVal alertid As Integer)
        Try
            PlaySound([Global].SoundsDir & "\" & [Global].BuyingAlerts(alertid).AlertSound)
        Catch ex As Exception

        End Try

    End Sub


    Private Sub PlayOutbidSound()

        Try
            PlaySound([Global].SoundsDir & "\" & [Global].OutBidAlerts.AlertSound)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Rebuilds the watch panels from the database, but only when the ids of the first 10 unended
    ''' watched items differ from WatchItems; the soonest-ending item goes in pnlWatchMain and up to
    ''' nine more in fpnlWatching.
    ''' </summary>
    Private Sub ReloadWatchItems()
        Try
            ' Find All items which the user is watching

            Dim oRs As ADODB.Recordset
            oRs = New ADODB.Recordset
            oRs.ActiveConnection = cnn
            oRs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

            ' Watched items for the current user that are not removed and have not ended yet,
            ' soonest end first.
            Dim sSQL As String = "Select * from WatchList,Items where items.itemid=watchlist.itemid and removed=false and WatchList.userid=" & [Global].CurrentUserID.ToString
            ' The cutoff is the current UTC time written in invariant month/day/year form inside #
            ' delimiters, so the date literal reads the same whatever the user's regional
            ' settings.
            sSQL &= " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
            sSQL &= " Order by Endtime"

            oRs.Open(sSQL)

            Dim i As Integer = 0
            Dim bFound As Boolean

            If oRs.EOF = False Then
                ' Check if the list has changed

                If WatchItems.Count > 0 Then
                    ' Compares stored ids against the recordset row by row, stopping at the first
                    ' mismatch, at 10 items, or when either list runs out.
                    bFound = True
                    i = 1
                    Do Until oRs.EOF = True Or i > 10 Or i > WatchItems.Count
                        If WatchItems.Item(i) <> oRs.Fields("WatchList.ItemId").Value Then
                            bFound = False
                            Exit Do
                        End If
                        oRs.MoveNext()
                        i = i + 1
                    Loop
                    ' Example: stored A,B,C and rows A,B,C end with i=4 at EOF, so nothing changed
                    ' and the method exits; rows A,B,C,D stop at i=4 with a row left over, so the
                    ' list is rebuilt; 12 matching rows against 10 stored ids reach i=11 and count
                    ' as unchanged.
                    If i <= 10 And (oRs.EOF = False Or i <= WatchItems.Count) Then bFound = False
                    ' The comparison moved the cursor, so it is rewound before reading rows again;
                    ' the static cursor type set above makes MoveFirst possible.
                    oRs.MoveFirst()
                    If bFound = True Then
                        oRs.Close()
                        Exit Sub
                    End If
                End If

                ' A changed list resets all three watch alert levels so their sounds can play
                ' again for the new items.
                For i = 0 To 3 - 1
                    WatchAlertSounded(i) = False
                Next

                WatchItems.Clear()

                ' If there's a watchlist item then display it

                frm_BuyingAlerts.pnlWatchMain.Controls.Clear()

                frm_BuyingAlerts.fpnlWatching.Controls.Clear()

                Dim oFillUser As New cFillItemView
                Dim oCtlItemWatch As New ctlItemView
                ' The first item is filled with position 0 and placed in the main panel; the loop
                ' below starts at 1 for the flow panel.
                oFillUser.FillItem(oRs, oCtlItemWatch, 0, False)

                WatchItems.Add(oRs.Fields("WatchList.ItemId").Value)
                oCtlItemWatch.Start()
                AddHandler oCtlItemWatch.ControlClicked, AddressOf ItemClicked
                frm_BuyingAlerts.pnlWatchMain.Controls.Add(oCtlItemWatch)

                oRs.MoveNext()
                i = 1
            Else
                ' No Watchlist items
                WatchItems.Clear()

                frm_BuyingAlerts.pnlWatchMain.Controls.Clear()
                frm_BuyingAlerts.fpnlWatching.Controls.Clear()

            End If

            ' Stops after 10 items in total; in the empty-list branch i is 0 but the recordset is
            ' already at EOF, so the loop does not run.
            Do While oRs.EOF = False And i < 10

                Dim oFillUser As cFillItemView = New cFillItemView
                Dim oItemWatch As ctlItemView = New ctlItemView

                oFillUser.FillItem(oRs, oItemWatch, i, False)
                WatchItems.Add(oRs.Fields("WatchList.ItemId").Value)

                oItemWatch.Start()
                AddHandler oItemWatch.ControlClicked, AddressOf ItemClicked
                frm_BuyingAlerts.fpnlWatching.Controls.Add(oItemWatch)

                i = i + 1

                oRs.MoveNext()
            Loop
            oRs.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same rebuild-on-change logic as ReloadWatchItems, for items in bidList, filling the buying
    ''' panels and resetting the three bidding alert levels when the list changes.
    ''' </summary>
    Public Sub ReloadBuyingItems()
        Dim i As Integer

        Dim oRs As ADODB.Recordset
        oRs = New ADODB.Recordset
        oRs.ActiveConnection = cnn
        oRs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim sSQL As String = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & [Global].CurrentUserID.ToString
        sSQL &= " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        sSQL &= " Order by Endtime"


        oRs.Open(sSQL)

        i = 0
        If oRs.EOF = False Then
            ' Check if the list has changed

            If BiddingItems.Count > 0 Then
                Dim bFound As Boolean = True
                i = 1
                Do Until oRs.EOF = True Or i > 10 Or i > BiddingItems.Count
                    If BiddingItems.Item(i) <> oRs.Fields("BidList.ItemId").Value Then
                        bFound = False
                        Exit Do
                    End If
                    oRs.MoveNext()
                    i = i + 1
                Loop
                ' Same check as for the watch list: unchanged only when every compared id matched
                ' and both lists ended together, or 10 matched.
                If i <= 10 And (oRs.EOF = False Or i <= BiddingItems.Count) Then bFound = False
                oRs.MoveFirst()
                If bFound = True Then
                    oRs.Close()
                    Exit Sub
                End If
            End If

            ' Clearing these flags lets each bidding alert level sound again once for the new
            ' list.
            For i = 0 To 3 - 1
                BiddingAlertSounded(i) = False
            Next

            frm_BuyingAlerts.pnlBuyingMain.Controls.Clear()
            frm_BuyingAlerts.fpnlBuying.Controls.Clear()
            BiddingItems.Clear()

            Dim oFillUser As cFillItemView = New cFillItemView
            Dim oBidsList As ctlItemView = New ctlItemView

            oFillUser.FillItem(oRs, oBidsList, 0, True)

            BiddingItems.Add(oRs.Fields("bidList.ItemId").Value)
            AddHandler oBidsList.ControlClicked, AddressOf ItemClicked
            frm_BuyingAlerts.pnlBuyingMain.Controls.Add(oBidsList)
            oBidsList.Start()
            i = 1

            oRs.MoveNext()

        Else
            frm_BuyingAlerts.pnlBuyingMain.Controls.Clear()
            frm_BuyingAlerts.fpnlBuying.Controls.Clear()
            BiddingItems.Clear()
        End If


        Do While oRs.EOF = False And i < 10

            Dim oFillUser As cFillItemView = New cFillItemView
            Dim oBidsList As ctlItemView = New ctlItemView

            oFillUser.FillItem(oRs, oBidsList, i, True)
            BiddingItems.Add(oRs.Fields("bidList.ItemId").Value)
            AddHandler oBidsList.ControlClicked, AddressOf ItemClicked
            frm_BuyingAlerts.fpnlBuying.Controls.Add(oBidsList)
            oBidsList.Start()
            i = i + 1

            oRs.MoveNext()
        Loop
        oRs.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the outbid panels from bid items still running whose high bidder is not the current
    ''' user, using a cheaper change check than the other two lists.
    ''' </summary>
    Public Sub ReloadOutBidItems()
        Try
            Dim i As Integer

            Dim oRs As ADODB.Recordset
            oRs = New ADODB.Recordset
            oRs.ActiveConnection = cnn
            oRs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

            Dim sSQL As String

            sSQL = "Select * from bidList,Items where items.itemid=bidlist.itemid and bidList.userid=" & [Global].CurrentUserID.ToString
            sSQL &= " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
            ' Single quotes in the user name are doubled so the name stays inside the SQL string
            ' literal.
            sSQL &= " AND (HighBidderUserId <> '" & Replace([Global].CurrentUserName, "'", "''") & "') "
            sSQL &= " Order by Endtime"

            oRs.Open(sSQL)

            i = 0

            If oRs.EOF = False Then
                If OutbidItems.Count > 0 Then
                    ' The list counts as unchanged when the first id matches and the stored count
                    ' equals the row count capped at 10: with 4 stored items, a matching first id
                    ' and 4 rows, nothing is rebuilt.
                    If OutbidItems.Item(i + 1) = oRs.Fields("bidList.ItemId").Value And OutbidItems.Count = Math.Min(oRs.RecordCount, 10) Then
                        oRs.Close()
                        Exit Sub
                    End If
                End If

                ' A rebuilt outbid list clears the flag so ReloadItemsCheckAlerts plays the outbid
                ' sound again.
                OutbidAlertSounded = False

                OutbidItems.Clear()

                frm_BuyingAlerts.pnlOutbidMain.Controls.Clear()
                frm_BuyingAlerts.fpnlOutbid.Controls.Clear()

                Dim oFillUser As cFillItemView = New cFillItemView
                Dim oBidsList As ctlItemView = New ctlItemView
                oFillUser.FillItem(oRs, oBidsList, 0, True)

                OutbidItems.Add(oRs.Fields("bidList.ItemId").Value)
                AddHandler oBidsList.ControlClicked, AddressOf ItemClicked
                frm_BuyingAlerts.pnlOutbidMain.Controls.Add(oBidsList)
                oBidsList.Start()

                i = i + 1

                oRs.MoveNext()

            Else
                OutbidItems.Clear()
                frm_BuyingAlerts.pnlOutbidMain.Controls.Clear()
                frm_BuyingAlerts.fpnlOutbid.Controls.Clear()
            End If

            Do While oRs.EOF = False And i < 10


                Dim oFillUser As cFillItemView = New cFillItemView
                Dim oBidsList As ctlItemView = New ctlItemView
                oFillUser.FillItem(oRs, oBidsList, i, True)

                OutbidItems.Add(oRs.Fields("bidList.ItemId").Value)
                AddHandler oBidsList.ControlClicked, AddressOf ItemClicked
                frm_BuyingAlerts.fpnlOutbid.Controls.Add(oBidsList)
                oBidsList.Start()

                i = i + 1

                oRs.MoveNext()

            Loop
            oRs.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the three lists, then plays at most one alert sound per call: an unsounded outbid
    ''' alert wins; otherwise the first bid item inside an unsounded time level plays that level's
    ''' sound and returns, and only if no bid alert played are watched items checked the same way.
    ''' </summary>
    Private Sub ReloadItemsCheckAlerts()
        Dim iHoursLeft As Integer
        Dim i As Integer
        Dim iItemId As String
        Dim lSecondsLeft As Long

        ReloadWatchItems()
        ReloadBuyingItems()
        ReloadOutBidItems()

        ' Now Check if there's a new outbid item and play sound

        If OutbidAlertSounded = False And OutbidItems.Count > 0 Then
            ' The outbid sound plays once per rebuilt outbid list and also brings up the alert
            ' form if it is hidden.
            PlayOutbidSound()
            OutbidAlertSounded = True
            If frm_BuyingAlerts.Visible = False Then
                frm_BuyingAlerts.Show()
            End If
        Else
            If BiddingItems.Count > 0 Then
                For Each iItemId In BiddingItems
                    ' Time left is looked up per item id, in seconds.
                    lSecondsLeft = cGetMyeBayBuying.GetTimeLeftItemSeconds(iItemId)
                    ' Check if has reached an alert level

                    For i = 0 To 3 - 1
                        ' AlertTime is in minutes: with AlertTime 5 the threshold is 300 seconds,
                        ' so an item with 240 seconds left triggers that level if its flag is
                        ' still False.
                        If lSecondsLeft < ([Global].BuyingAlerts(i).AlertTime * 60) And BiddingAlertSounded(i) = False Then
                            PlayBiddingSound(i)
                            BiddingAlertSounded(i) = True
                            If frm_BuyingAlerts.Visible = False Then
                                frm_BuyingAlerts.Show()
                            End If
                            ' Leaving here means only one sound plays per call, even when several
                            ' items or levels qualify.
                            Exit Sub
                        End If
                    Next
                Next
            End If

            ' Now Check if there's a new watcher item and play sound associted with alert level reached
            If WatchItems.Count > 0 Then
                For Each iItemId In WatchItems
                    lSecondsLeft = cGetMyeBayBuying.GetTimeLeftItemSeconds(iItemId)
                    ' Check if has reached an alert level
                    For i = 0 To 3 - 1
                        If lSecondsLeft < ([Global].WatchingAlerts(i).AlertTime * 60) And WatchAlertSounded(i) = False Then
                            PlayWatchSound(i)
                            WatchAlertSounded(i) = True
                            If frm_BuyingAlerts.Visible = False Then
                                frm_BuyingAlerts.Show()
                            End If

                            ' When a watch level sounds, all higher-numbered levels are marked as
                            ' sounded too: if level 0 fires, levels 1 and 2 will not play for this
                            ' list.
                            For i1 As Integer = i + 1 To 2
                                WatchAlertSounded(i1) = True
                            Next
                            Exit Sub
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Attached to every item control built by the Reload methods; opens a web window for the
    ''' clicked item with the configured refresh interval.
    ''' </summary>
    Private Sub ItemClicked(ByVal itemid As Long, ByVal viewitemURL As String)

        Dim oWeb As New frmWebWindow
        oWeb.p_intervaltimer = WebWindowRefreshTime
        oWeb.SetItemId = itemid.ToString
        oWeb.SetViewItemURL = viewitemURL
        oWeb.Show()

    End Sub


    ''' <summary>
    ''' The main Exit item asks first, because a plain close only hides the form to the tray.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        Dim oResult As DialogResult
        oResult = MsgBox2.MsgBoxA("DalriRa can continue to run in your taskbar" & vbLf & _
                "and will not affect the running of your PC" & vbLf & _
                "If you select No and then minimise DalriRa then it will only become" & vbLf & _
                "visible again if you request it or there are events" & vbLf & vbLf & _
                "Are you sure you still want to exit?", _
                MessageBoxButtons.YesNo, _
                "Exit ! Are you sure")

        ' Only a Yes sets bExit, so FormClosing performs the real shutdown instead of hiding.
        If oResult = Windows.Forms.DialogResult.Yes Then
            bExit = True
            Me.Close()
        End If

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' The selling status query uses the shared context, and the clicked button is passed as
        ' the sender.
        Dim oSelling As New cSellingStatus
        oSelling.Context = cContext.Context

        oSelling.GetSelling(sender)

    End Sub

    ''' <summary>
    ''' Loads categories and the gallery view, then downloads templates changed since the last
    ''' recorded download and saves them.
    ''' </summary>
    Private Sub UpdateTemplatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTemplatesToolStripMenuItem.Click

        Dim bError As Boolean

        Dim oCTemplate As New cTemplates
        bError = oCTemplate.LoadCategories

        bError = cTemplates.getCurrentGalleryView


        Dim oDB As New cDatabase
        ' The last download date is kept in the TemplateDownloads row with templateid 0.
        Dim dDate As Date = oDB.GetDBValue("TemplateDownloads", "DownloadDate", "templateid=0")
        ' A Date with no value equals #12:00:00 AM# (midnight, 1 January 0001); in that case the
        ' cutoff becomes ten years before now so all templates since then are requested.
        If dDate = #12:00:00 AM# Then dDate = DateAdd(DateInterval.Year, -10, Now)
        Dim oTemplates = oCTemplate.LoadAllTemplates(dDate, True)

        ' Nothing back from LoadAllTemplates is treated as no new templates, and nothing is saved.
        If oTemplates Is Nothing Then
            MsgBox2.MsgBoxA("No new templates to download")
            Exit Sub
        End If

        bError = oCTemplate.SaveTemplates(oTemplates)

        ' The completion message is shown only when SaveTemplates returns True.
        If bError = True Then
            MsgBox2.MsgBoxA("Download of Templates Completed")
        End If

    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        ' Uses the default frmPreferences instance, so it is disposed after the dialog closes.
        frmPreferences.Context = Me.Context
        frmPreferences.ShowDialog()
        frmPreferences.Dispose()
    End Sub

    Private Sub InitialSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InitialSetupToolStripMenuItem.Click
        Dim oSetup As New frmProSetup
        oSetup.context = Context
        oSetup.ShowDialog()
        oSetup.Dispose()
    End Sub


    Private Sub SubscribeForFullVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSubscribeToFull.Click
        Dim oSubscribe As New frmGoPro
        oSubscribe.ShowDialog()
        oSubscribe.Dispose()

    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

        Dim oturbolister As New cTurboLister
        oturbolister.ReadTurboListerDatabase("D:\DalriRaV3\Turbo Lister\listings.csv")
    End Sub

    Private Sub ToolStripContainer1_TopToolStripPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripContainer1.TopToolStripPanel.Click

    End Sub

    Private Sub TemplateAdminToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TemplateAdminToolStripMenuItem.Click

        Dim oTemplate As New frmTemplateEditor
        oTemplate.ShowDialog()
        oTemplate = Nothing

    End Sub

    ''' <summary>
    ''' Runs after Load has finished, so the one-off setup and listing upgrade run with the window
    ''' already showing and the context ready.
    ''' </summary>
    Private Sub frmProSelling_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If resetCategoriesRequired Then

            Dim oSetup As New frmProSetup
            oSetup.context = Context
            ' autostart is set so the setup dialog runs as an automatic category reset.
            oSetup.autostart = True
            oSetup.ShowDialog()
            oSetup.Dispose()

        End If

        ' When an upgrade is flagged, every row in listeditems is converted through
        ' cItemConversion using its saved item id.
        If upgradeListings Then

            ' This will load all listed items into the database having been saved to the database
            Dim ors As ADODB.Recordset
            Dim sSQL As String = "Select * from listeditems"
            ors = New ADODB.Recordset
            ors.ActiveConnection = [Global].cnn
            ors.Open(sSQL)

            While ors.EOF = False

                Dim oItemconvert As New cItemConversion
                oItemconvert.Context = Me.Context
                ' Each conversion error is ignored so one bad listing does not stop the rest.
                Try
                    oItemconvert.LoadItem(ors.Fields("saveditemid").Value)
                Catch ex As Exception

                End Try
                ors.MoveNext()

            End While
            ors.Close()
        End If

    End Sub

    Private Sub ListMultipToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListMultipToolStripMenuItem.Click
        Dim oList As New frmListMultiple
        oList.context = Context
        oList.Show()
    End Sub


    Private Sub CreateListingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateListingToolStripMenuItem1.Click

        Dim oCreateListing As New frmCreateListing
        oCreateListing.Context = Me.Context
        oCreateListing.Show()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim oAbout As New frmAbout
        oAbout.ShowDialog()
        oAbout.Dispose()
    End Sub

    Private Sub AdCommerceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdCommerceToolStripMenuItem.Click
        Dim oCommerce As New frmAdCommerce

        oCommerce.ShowDialog()
        oCommerce.Dispose()

    End Sub

    Private Sub UpdateSavedListingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateSavedListingsToolStripMenuItem.Click
        Dim oUpdateSavedListings As New frmUpdateSavedListings
        oUpdateSavedListings.ShowDialog()
        oUpdateSavedListings.Dispose()
    End Sub
    ''' <summary>
    ''' Finds listeditems rows whose saved item no longer exists in saveditems, then deletes those
    ''' ids from listedItems, tblsavedlistings and TemplateItems.
    ''' </summary>
    Private Sub deleteFromListedItemsWhereSavedDeleted()
        Dim oSaveIds As New Collection
        Dim listSQL As String = "Select * from listeditems"

        Dim ors As New ADODB.Recordset
        ors.ActiveConnection = cnn
        ors.Open(listSQL)
        Dim intSaveId As Integer
        Do While Not ors.EOF
            intSaveId = ors.Fields("SavedItemId").Value
            Dim osRs As New ADODB.Recordset
            osRs.ActiveConnection = cnn
            osRs.Open("Select * from saveditems where savedid=" & intSaveId)
            ' No matching saveditems row means the saved item was deleted, so its id is collected
            ' for removal.
            If osRs.EOF Then
                oSaveIds.Add(intSaveId)
            End If
            osRs.Close()
            ors.MoveNext()
        Loop
        ors.Close()
        ' Deletes run only after the listeditems recordset is closed, so rows are not removed from
        ' the table while it is being read.
        For Each intSaveId In oSaveIds

            cnn.Execute("Delete * from listedItems where saveditemid=" & intSaveId)
            cnn.Execute("Delete * from tblsavedlistings where intOldSavedListingId=" & intSaveId)
            cnn.Execute("Delete * from TemplateItems where SavedItemId=" & intSaveId)
        Next
    End Sub
    ''' <summary>
    ''' Orphaned rows are removed first so the import only converts listings whose saved item still
    ''' exists; each conversion error is ignored and the message appears when the loop ends.
    ''' </summary>
    Private Sub ImportSavedListingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSavedListingsToolStripMenuItem.Click
        deleteFromListedItemsWhereSavedDeleted()

        ' This will load all listed items into the database having been saved to the database
        Dim ors As ADODB.Recordset
        Dim sSQL As String = "Select * from listeditems"
        ors = New ADODB.Recordset
        ors.ActiveConnection = [Global].cnn
        ors.Open(sSQL)

        While ors.EOF = False

            Dim oItemconvert As New cItemConversion
            oItemconvert.Context = Me.Context
            Try
                oItemconvert.LoadItem(ors.Fields("saveditemid").Value)
            Catch ex As Exception

            End Try
            ors.MoveNext()

        End While
        ors.Close()
        MsgBox("Listings Imported")
    End Sub

    ''' <summary>
    ''' After confirmation the stored token is deleted and the new-user dialog is opened with the
    ''' current site, user name and context to obtain a new one.
    ''' </summary>
    Private Sub ResetTokenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetTokenToolStripMenuItem.Click
        Dim mbResult = MsgBox("Are you sure?", MsgBoxStyle.YesNo, "Only reset token if you receive a token error message")

        If mbResult = vbYes Then
            Dim eBayToken As New cEbayToken
            eBayToken.deleteToken()
            Dim frm As New frmNewUser
            frm.SiteId = Me.Context.Site
            frm.eBayUserName = [Global].CurrentUserName
            frm.Context = Me.Context
            frm.ShowDialog()
            If frm.DialogResult <> Windows.Forms.DialogResult.OK Then
                MsgBox("An error occurred. Please contact support")
            End If
            ' The context is taken back from the dialog whatever its result, and the site code is
            ' copied into mSiteInfo.
            Me.Context = frm.Context
            mSiteInfo.SiteCode = Me.Context.Site


        End If
    End Sub

    Private Sub SubmitErrorReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitErrorReportToolStripMenuItem.Click

        Dim mbResult = MsgBox("It may take a while for the error report to be submitted" & vbNewLine & "Please be patient", MsgBoxStyle.OkCancel, "Error Submission")
        If mbResult = vbOK Then
            Dim zipname As String = cLogging.copyDatabaseAndZip()
            ' copyDatabaseAndZip returns the zip name; an empty name means the report was not
            ' submitted.
            If zipname.Length > 0 Then
                MsgBox("Debug Log Submitted")
            Else
                MsgBox("Sorry, an error was encountered when submitting the log" & vbNewLine & "Please try again later")
            End If
        End If
    End Sub
End Class
