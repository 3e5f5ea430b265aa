''' <summary>
''' Shows the current user's watch list as a flow panel of item-view controls, one per row of a
''' joined WatchList/Items query. Each load clears and disposes the old controls and counts the
''' unremoved items. It then reruns the query with filters from the two checkboxes and adds one
''' control per row, pumping messages between rows. That pumping lets checkbox events call the
''' loader again in the middle of the loop, so IsLoading and ReloadPending hold such a call back
''' until the loop stops, and FormIsClosing ends the loop when the form shuts. Removing one item
''' flags its WatchList row Removed and drops its control, while ended items are removed in bulk
''' through cWatchList.
''' </summary>
Public Class frmWatch

#Region "Declarations and Global Variables"
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Count of the user's unremoved watch rows, ended or not; lowered locally when a control is
    ''' removed.
    ''' </summary>
    Private TotalItems As Integer
    ''' <summary>
    ''' Row count of the filtered display query, which includes ended or removed rows when the
    ''' checkboxes ask for them; it also sizes lvc.
    ''' </summary>
    Private NonEnded As Integer
    Private lvc As ctlItemView()
    ''' <summary>
    ''' Checked by the loading loop so no more controls are added once closing has begun.
    ''' </summary>
    Private FormIsClosing As Boolean = False
    Private ItemList As Collection
    ''' <summary>
    ''' Set while the loading loop runs; a reload asked for meanwhile is run once the loop ends.
    ''' </summary>
    Private IsLoading As Boolean = False
    ''' <summary>
    ''' Set by a LoadWatchItems call made during a load; it ends the current loop early and causes
    ''' one fresh load afterwards.
    ''' </summary>
    Private ReloadPending As Boolean = False

#End Region

    'This needs to be miss-direct thru a mini thread, otherwise UI freezes
    Public Delegate Sub DelegateAddToFlowPanel(ByVal fpnl As FlowLayoutPanel, ByVal ctl As ctlItemView)
    Private Sub AddToFlowPanel(ByVal fpnl As FlowLayoutPanel, ByVal ctlname As ctlItemView)
        fpnl.Controls.Add(ctlname)
    End Sub

    Private Sub frmWatch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Set first so a loading loop still pumping messages exits at its next check.
        FormIsClosing = True
        'before we go Kids, flush the remove watch item buffer
        Dim T As New cProThreads
        T.context = Context
        T.ProcessRemoveWatchList()
        Application.DoEvents() '+v2034
    End Sub

    Private Sub frmWatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Context = cContext.Context
        LoadWatchItems()
    End Sub

    Private Sub LoadWatchItems()
        ' A call here comes from an event handled inside the loop's DoEvents; it only flags the
        ' request and returns instead of rebuilding inside the running load.
        If IsLoading Then
            ReloadPending = True
            Exit Sub
        End If

        Dim XX As Integer
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        ' Clear only detaches the controls, so they are copied out first to keep references for
        ' disposing.
        Dim oldctls(FlowPanel.Controls.Count - 1) As Control
        FlowPanel.Controls.CopyTo(oldctls, 0)
        FlowPanel.Controls.Clear()
        For Each oldctl As Control In oldctls
            oldctl.Dispose()
        Next

        rs.ActiveConnection = cnn
        ' A static cursor makes RecordCount return the real row count.
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        'retrieve count of all items
        Dim ws As String = "Select * from WatchList,Items where items.itemid=watchlist.itemid and WatchList.userid=" & CurrentUserID.ToString
        rs.Open(ws & " and watchlist.removed = false")
        TotalItems = rs.RecordCount
        lblTotalInWatchList.Text = TotalItems & " Items in Watch List"
        rs.Close()

        If chkShowRemoved.Checked = False Then
            ws = ws & " AND (Removed=false)"
        End If
        ' With both boxes unchecked at 14:00 UTC, only unremoved items ending after 14:00 are
        ' listed, soonest first; checking either box drops the end-time filter and lists the
        ' latest end time first.
        If chkShowEnded.Checked = False And chkShowRemoved.Checked = False Then
            ws = ws & " AND (Endtime > #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
            ws = ws & " Order by Endtime asc"
        Else
            ws = ws & " Order by Endtime desc"
        End If

        rs.Open(ws)
        XX = 0
        NonEnded = rs.RecordCount

        'Write out the ended item count
        If TotalItems - NonEnded > 0 Then
            lblNumItemsEnded.Text = (TotalItems - NonEnded) & " Ended Items"
            lblNumItemsEnded.Visible = True
        Else
            lblNumItemsEnded.Visible = False
        End If

        ReDim lvc(NonEnded)
        For XX = 0 To NonEnded - 1
            lvc(XX) = New ctlItemView
        Next

        XX = 0
        IsLoading = True
        Try
            ' Stopping on closing or a pending reload still reaches Finally, which closes rs and
            ' clears IsLoading.
            Do While rs.EOF = False And FormIsClosing = False And ReloadPending = False
                Dim FillItemView As New cFillItemView
                FillItemView.FillItem(rs, lvc(XX), XX, False)
                Dim kontroller As DelegateAddToFlowPanel = AddressOf AddToFlowPanel
                Invoke(kontroller, FlowPanel, lvc(XX))
                ' True for rows not flagged Removed.
                lvc(XX).p_watchitem = Not rs("Removed").Value
                AddHandler lvc(XX).ControlClicked, AddressOf Me.ItemClicked
                AddHandler lvc(XX).RemoveClicked, AddressOf Me.ItemRemoved
                lvc(XX).Start()
                XX = XX + 1
                rs.MoveNext()
                ' Keeps the UI responsive; this is where re-entrant checkbox and click events can
                ' run.
                Application.DoEvents()
            Loop
        Catch ex As Exception
            MsgBox("Could not load all watch list items: " & ex.Message)
        Finally
            rs.Close()
            IsLoading = False
        End Try
        ' Runs one deferred reload after the flags are reset; requests made during it are deferred
        ' again.
        If ReloadPending Then
            ReloadPending = False
            If FormIsClosing = False Then LoadWatchItems()
        End If
    End Sub

    Private Sub ItemClicked(ByVal itemid As Long, ByVal viewitemURL As String)
        Dim SomeWebPage As New frmWebWindow
        SomeWebPage.p_intervaltimer = WebWindowRefreshTime 'timer1 is instance in frmwebwindow
        SomeWebPage.SetItemId = itemid.ToString
        SomeWebPage.SetViewItemURL = MakeURL(itemid.ToString)
        SomeWebPage.Show()

    End Sub

    Private Sub ItemRemoved(ByVal itemid As Long)

        cWatchList.AddItemToWatchList(itemid.ToString)

        'this part will be strictly for GUI
        'this is done similarly to RemoveFromWatchList
        'note, the lstview will go away and so these lines will go away
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("Removed", True)
        ' Flagging the row lets later loads filter it out with Removed=false.
        db.UpdateWrite("WatchList", "userid=" & CurrentUserID.ToString & " AND itemid='" & itemid.ToString & "'")
        For Each ctlitemv As ctlItemView In FlowPanel.Controls
            If ctlitemv.p_ItemId = itemid Then
                FlowPanel.Controls.Remove(ctlitemv)
                ' Only the first matching control is removed, and the count drops only when a
                ' match is found.
                TotalItems = TotalItems - 1 'not in the db yet.. delayware....
                Exit For
            End If
        Next
        lblTotalInWatchList.Text = TotalItems & " Items in Watch List"
    End Sub

    Private Sub chkShowEnded_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowEnded.CheckedChanged
        LoadWatchItems()
    End Sub

    Private Sub btnRemoveEnded_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveEnded.Click
        Me.Cursor = Cursors.WaitCursor
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim ws As String = "Select * from WatchList,Items where items.itemid=watchlist.itemid and WatchList.userid=" & CurrentUserID.ToString
        ' The user's unremoved rows whose end time has already passed in UTC, the opposite of the
        ' default display filter.
        ws = ws & " AND (Endtime < #" & Now.ToUniversalTime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#) "
        ws = ws & " AND Removed=false"

        rs.Open(ws)
        Dim ItemCol As New eBay.Service.Core.Soap.StringCollection
        Dim XX As Integer
        XX = rs.RecordCount
        Do Until rs.EOF = True
            ItemCol.Add(CStr(rs("Items.ItemId").Value))
            rs.MoveNext()
        Loop
        rs.Close()

        ' The service call is skipped when nothing has ended; either way the list is reloaded.
        If ItemCol.Count > 0 Then
            cWatchList.Context = Context
            Dim x As cWatchList.WatchListOutType = cWatchList.RemoveFromWatchListWriteDB(ItemCol)
        End If

        Me.Cursor = Cursors.Default
        LoadWatchItems()

    End Sub

    Private Sub chkShowRemoved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowRemoved.CheckedChanged
        LoadWatchItems()
    End Sub

    Private Sub SplitContainer1_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer1.Panel1.Paint

    End Sub
End Class
