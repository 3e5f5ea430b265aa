' Shows the current user's unsold listings from the local database in an XPTable grid, with two
' totals: the value of all remaining stock and the value of items likely to sell. On load the form
' builds the column layout, starts a one-second timer and fills the grid through RedoTable. The
' timer watches the shared GetSellingRunning flag and uses GettingNewData to rebuild the grid once
' after a background fetch stops. The refresh button fetches seller data on the UI thread before
' rebuilding, and double-clicking a row opens a web window for that row's ItemID.
Imports XPTable.IO
Imports XPTable
Imports XPTable.Models
Imports XPTable.Sorting
Imports XPTable.Editors
Imports XPTable.Renderers

Public Class FormGetSellerList
    ''' <summary>
    ''' When False, RedoTable leaves out listings whose time-left text is "Ended"; when True, they
    ''' are shown and counted in the totals.
    ''' </summary>
    Dim ShowEnded As Boolean = False
    ''' <summary>
    ''' Latched True while the background fetch runs, so the timer rebuilds the table exactly once
    ''' after the fetch stops rather than on every tick.
    ''' </summary>
    Dim GettingNewData As Boolean
    Public Context As eBay.Service.Core.Sdk.ApiContext

    Private Sub InitializeTable()
        Me.XPTable.BeginInit() 'You must call BeginInit before updating the Columns and Rows collections

        Dim i As Integer = 0

        'Add the first "checkbox column" column and set the width
        Dim col0 As New XPTable.Models.CheckBoxColumn
        col0.Width = 20
        Me.XPTable.ColumnModel.Columns.Add(col0)
        i = i + 1

        Dim col1 As New ImageColumn
        col1.Width = 20
        Me.XPTable.ColumnModel.Columns.Add(col1)

        ' The third argument hides ItemID, but the column stays at index 2, and the double-click
        ' handler reads the item key from there.
        Dim ColItem As New TextColumn("ItemID", 20, False)
        Dim ColTitle As New TextColumn("Title", 250, True)
        Dim ColPrice As New TextColumn("Price", 50, True)
        Dim ColSold As New TextColumn("Sold", 50, True)
        Dim ColBid As New TextColumn("Bids", 50, True)
        Dim ColTimeLeft As New TextColumn("TimeLeft", 75, True)
        Dim ColMessageCount As New TextColumn("Q's", 50, True)
        Dim ColWatchCount As New TextColumn("W's", 50, True)
        Dim ColRow As New TextColumn

        Me.XPTable.ColumnModel.Columns.Add(ColItem)
        Me.XPTable.ColumnModel.Columns.Add(ColTitle)
        Me.XPTable.ColumnModel.Columns.Add(ColPrice)

        ' This untitled-by-variable column sits at index 5 and holds the listing's Quantity, so
        ' column order must match the values array built in RedoTable.
        Me.XPTable.ColumnModel.Columns.Add(New TextColumn("#", 50, True))
        Me.XPTable.ColumnModel.Columns.Add(ColSold)
        Me.XPTable.ColumnModel.Columns.Add(ColBid)
        Me.XPTable.ColumnModel.Columns.Add(ColTimeLeft)
        Me.XPTable.ColumnModel.Columns.Add(ColMessageCount)
        Me.XPTable.ColumnModel.Columns.Add(ColWatchCount)
        Me.XPTable.ColumnModel.Columns.Add(New TextColumn("TransactionID", 20, False))
        ' Hidden index 12 holds minutes (not seconds) until the end, zero-padded so a text sort
        ' gives numeric order.
        Me.XPTable.ColumnModel.Columns.Add(New TextColumn("TimeLeftSecs", 50, False))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 30
        Me.XPTable.EndInit() ' Make sure to call EndInit 
    End Sub


    Private Sub FrmGetSellerList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cSkinForm.SkinForm(Me)

        Dim cRend As New XPHeaderRenderer
        Dim cRend1 As New GradientHeaderRenderer
        Dim cRend2 As New FlatHeaderRenderer

        Me.XPTable.HeaderRenderer = cRend1

        InitializeTable()
        StatusTimer.Interval = 1000
        StatusTimer.Enabled = True
        RedoTable()
    End Sub

    Private Sub RedoTable()
        Dim count As Integer = 0
        Dim lastrow As Integer
        Dim TotalSales, TotalWillSell As Single
        Dim oRS As ADODB.Recordset
        Me.XPTable.TableModel.Rows.Clear()
        oRS = New ADODB.Recordset
        oRS.ActiveConnection = cnn
        Dim strqry As String
        ' Only listings with unsold stock are read; ended ones are filtered later by their
        ' time-left text.
        strqry = "Select * from listings where UserID=" & CurrentUserID.ToString & " And (QuantitySold < Quantity) "

        oRS.Open(strqry)

        Dim row As XPTable.Models.Row
        lastrow = 0
        While Not oRS.EOF()
            Me.XPTable.BeginUpdate()
            Dim values(12) As String
            values(0) = ""
            values(1) = ""

            values(2) = oRS.Fields("ListingID").Value

            values(3) = oRS.Fields("Title").Value
            ' With no current price yet, the start price is shown instead, prefixed by the
            ' listing's currency symbol.
            If oRS.Fields("CurrentPrice").Value = 0 Then
                values(4) = CurrencyString(oRS.Fields("CurrencyId").Value) & Format(oRS.Fields("StartPrice").Value, "0.00")
            Else
                values(4) = CurrencyString(oRS.Fields("CurrencyId").Value) & Format(oRS.Fields("CurrentPrice").Value, "0.00")
            End If
            values(5) = oRS.Fields("Quantity").Value
            values(6) = oRS.Fields("QuantitySold").Value
            values(7) = oRS.Fields("BidCount").Value
            values(8) = GetTimeDiff(oRS.Fields("EndTime").Value)
            values(9) = oRS.Fields("MessageCount").Value
            values(10) = oRS.Fields("WatchCount").Value

            ' A listing ending 90 minutes after the current UTC time gets "000090", which sorts
            ' before "001500" for 1500 minutes.
            values(12) = Format(DateDiff(DateInterval.Minute, Now.ToUniversalTime, oRS.Fields("EndTime").Value), "000000")


            'Making the listings really just have a huge abount of rows causes a major delay in startup.
            'So before I moved this code I just had top 20 listings shown. Now I auto-renew everyday
            'there's minimal amount of items listed, it shouldn't be enough for it to cause any real issues.
            'But should it become an issue for some users it would be good to just have a button that they can
            'press to expand the listing to include all the ended and listed (closed with no sales I think)
            'But Until then if hid the ones that have ended (when a bid ends but it isn't sold).

            If Not values(8) = "Ended" Or ShowEnded Then
                row = New XPTable.Models.Row(values)
                TableModel1.Rows.Add(row)
                ' Remaining stock value is the current price times the unsold count, e.g. 4.50
                ' with Quantity 3 and QuantitySold 1 adds 9.00; listings whose current price is 0
                ' add nothing.
                TotalSales += oRS.Fields("CurrentPrice").Value * (oRS.Fields("Quantity").Value - oRS.Fields("QuantitySold").Value)
                ' A listing counts as likely to sell when it has bids and its price meets the
                ' reserve, e.g. price 10, reserve 8 and 2 bids adds 10 once, regardless of
                ' quantity.
                If oRS.Fields("BidCount").Value > 0 AndAlso oRS.Fields("CurrentPrice").Value >= oRS.Fields("ReservePrice").Value Then
                    TotalWillSell += oRS.Fields("CurrentPrice").Value
                End If

            End If
            oRS.MoveNext()
            count = count + 1

            Me.XPTable.EndUpdate()
        End While

        ' Sorting on the hidden minutes column puts the soonest-ending listings first.
        Me.XPTable.Sort(12, SortOrder.Ascending)
        lblTotalSales.Text = CurrencyCodeString & Format(TotalSales, "0.00")
        lblWillSell.Text = CurrencyCodeString & Format(TotalWillSell, "0.00")

        oRS.Close()

    End Sub

    ''' <summary>
    ''' Acts only for the newly checked option, enabling the start-date range pickers and disabling
    ''' the end-date ones; OptEndTime does the reverse.
    ''' </summary>
    Private Sub OptStartTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptStartTime.CheckedChanged
        If OptStartTime.Checked = True Then
            DatePickStartFrom.Enabled = True
            DatePickStartTo.Enabled = True
            DatePickEndFrom.Enabled = False
            DatePickEndTo.Enabled = False
        End If
    End Sub

    Private Sub OptEndTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptEndTime.CheckedChanged
        If OptEndTime.Checked = True Then
            DatePickStartFrom.Enabled = False
            DatePickStartTo.Enabled = False
            DatePickEndFrom.Enabled = True
            DatePickEndTo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Polls the shared GetSellingRunning flag, since the fetch runs elsewhere and the form cannot
    ''' be told directly when it finishes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusTimer.Tick
        'Called every second to update (for if the thread is running).


        If GetSellingRunning = True Then
            GettingNewData = True
            ThreadRunning.Text = "Running"
        Else
            If GettingNewData = True Then
                GettingNewData = False
                RedoTable()
            End If
            ThreadRunning.Text = "Stopped"
        End If
        ' Shows when the GetSelling call last ran, as recorded in the shared LastCall lookup.
        txtLastCall.Text = LastCall("GetSelling").ToString
    End Sub

    ''' <summary>
    ''' The fetch runs synchronously here, so the form is blocked until GetSellerListWriteDB2 has
    ''' written to the database, and only then is the grid rebuilt from it.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim objThread As New cProThreads
        Dim sell As New GetSellerList
        Dim varrecid As System.Object
        sell.Context = Context

        varrecid = New System.Object

        sell.GetSellerListWriteDB2(varrecid)

        RedoTable()
    End Sub

    Private Sub XPTable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.DoubleClick
        ' FocusedCell.Row is -1 when no cell is focused, which the check below uses to do nothing.
        Dim RowIndex As Integer = Me.XPTable.FocusedCell.Row
        Dim ColIndex As Integer = Me.XPTable.FocusedCell.Column
        Dim cValue As String
        cValue = ""
        If RowIndex > -1 Then
            ' Column 2 is the hidden ItemID, used both as the item key and to build the view URL.
            cValue = TableModel1(RowIndex, 2).Text
            Dim freshFrm As New frmWebWindow
            freshFrm.SetItemId = cValue
            freshFrm.SetViewItemURL = MakeURL(cValue)
            freshFrm.p_intervaltimer = 0

            freshFrm.Show()

        End If

    End Sub

    Private Sub XPTable_EndSort(ByVal sender As Object, ByVal e As XPTable.Events.ColumnEventArgs) Handles XPTable.EndSort
        If e.Column.Text = "TimeLeft" Then
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Sorts on column 11, the hidden TransactionID column.
        Me.XPTable.Sort(11, SortOrder.Ascending)


    End Sub
End Class
