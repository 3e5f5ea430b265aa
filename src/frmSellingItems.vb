' Shows the seller's current listings in an XPTable grid, one row per listing, with totals
' underneath. On load the form builds the columns, starts a one-second timer and fills the grid
' through RedoTable, which reads a recordset from cSellingCalls and writes each listing into a
' row. The timer watches GetSellingRunning and rebuilds the grid once after a background fetch
' finishes. The refresh button fetches and rebuilds directly, and double-clicking a row opens that
' listing in a web window.
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports XPTable.Events
Imports XPTable.Models
Imports XPTable.Editors
Imports XPTable.Renderers
Imports XPTable.Sorting
Public Class frmSellingItems
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' When False, RedoTable drops rows whose time left is "Ended" and leaves them out of the
    ''' totals.
    ''' </summary>
    Dim ShowEnded As Boolean = False
    ''' <summary>
    ''' Set while the background fetch runs, so the timer rebuilds the grid only once after the
    ''' fetch stops.
    ''' </summary>
    Dim GettingNewData As Boolean
    ''' <summary>
    ''' Column indexes into both the grid and the values array in RedoTable. The order must match
    ''' the order of the Columns.Add calls in InitializeTable.
    ''' </summary>
    Private Enum TableEnum
        e_Check
        e_Image
        e_ItemId
        e_Title
        e_Price
        e_NumItems
        e_Sold
        e_Bids
        e_TimeLeft
        e_Questions
        e_Watchers
        e_TransactionId
        e_TimeLeftSecs

    End Enum

    ''' <summary>
    ''' Adds one column per TableEnum member, in enum order, between BeginInit and EndInit. It must
    ''' run before RedoTable writes cells by index.
    ''' </summary>
    Private Sub InitializeTable()
        Dim l_row As Integer = 0
        XPTable.BeginInit()
        l_row = l_row + 1
        XPTable.ColumnModel.Columns.Add(New CheckBoxColumn("C", 20, False))
        XPTable.ColumnModel.Columns.Add(New ImageColumn("Image", 20, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("ItemId", 20, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Title", 250, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Price", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("#", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Sold", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Bids", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Time Left", 75, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("Q's", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("W's", 50, True))
        XPTable.ColumnModel.Columns.Add(New TextColumn("TransactionID", 20, False))
        XPTable.ColumnModel.Columns.Add(New TextColumn("TimeLeftSecs", 50, False))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 30
        XPTable.EndInit()

    End Sub

    Private Sub FrmGetSellerList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)

        Dim newheader2 As New XPTable.Renderers.XPHeaderRenderer
        Dim newheader3 As New XPTable.Renderers.GradientHeaderRenderer
        Dim newheader4 As New XPTable.Renderers.FlatHeaderRenderer

        ' The gradient renderer is the one used; the other two renderers are created but not
        ' assigned.
        XPTable.HeaderRenderer = newheader3


        InitializeTable()

        StatusTimer.Interval = 1000
        StatusTimer.Enabled = True
        RedoTable()

    End Sub
    ''' <summary>
    ''' Clears the grid and refills it from GetCurrentlySelling. It accumulates t, the value of
    ''' unsold stock, and wt, the value of bid listings that have met their reserve, then sorts by
    ''' minutes left.
    ''' </summary>
    Private Sub RedoTable()
        Dim x As Integer = 0
        Dim cnt As Integer
        Dim rstTransactions As New ADODB.Recordset
        Dim isMatch As Boolean
        Dim t As Single = 0
        Dim wt As Single = 0
        XPTable.TableModel.Rows.Clear()

        Dim selllingCalls As New cSellingCalls(-31)

        rstTransactions = selllingCalls.GetCurrentlySelling()
        cnt = 0
        XPTable.BeginUpdate()
        Do Until rstTransactions.EOF
            Dim bid As Boolean
            Dim timeleft As String
            Dim newrow As Row
            Dim i As Integer
            ' Thirteen slots, one per TableEnum member.
            Dim values(12) As String
            Dim lastUpdate As Date

            If Not (rstTransactions.Fields("UpdateTime").Value Is System.DBNull.Value) Then
                lastUpdate = rstTransactions.Fields("UpdateTime").Value
                lastUpdate = lastUpdate.ToUniversalTime()
            Else
                lastUpdate = Now.ToUniversalTime
            End If
            values(TableEnum.e_Check) = ""
            values(TableEnum.e_Image) = ""
            values(TableEnum.e_ItemId) = rstTransactions.Fields("ListingID").Value
            values(TableEnum.e_Title) = rstTransactions.Fields("Title").Value

            ' A current price of zero shows the start price instead, for example a listing with no
            ' bids.
            If rstTransactions.Fields("CurrentPrice").Value = 0 Then
                values(TableEnum.e_Price) = CurrencyString(rstTransactions.Fields("CurrencyId").value) & Format(rstTransactions.Fields("StartPrice").Value, "0.00")
            Else
                values(TableEnum.e_Price) = CurrencyString(rstTransactions.Fields("CurrencyId").value) & Format(rstTransactions.Fields("CurrentPrice").Value, "0.00")
            End If
            values(TableEnum.e_NumItems) = rstTransactions.Fields("Quantity").Value
            values(TableEnum.e_Sold) = rstTransactions.Fields("QuantitySold").Value
            values(TableEnum.e_Bids) = rstTransactions.Fields("BidCount").Value
            values(TableEnum.e_TimeLeft) = mTimingFunctions.GetTimeDiff(rstTransactions.Fields("EndTime").Value)
            values(TableEnum.e_Questions) = rstTransactions.Fields("MessageCount").Value
            values(TableEnum.e_Watchers) = rstTransactions.Fields("WatchCount").Value

            isMatch = False
            ' Looks for a row with the same item id among the rows already in the grid. The grid
            ' was cleared at the start, so only repeats within this recordset match.
            For i = 0 To XPTable.RowCount - 1

                If TableModel1(i, TableEnum.e_ItemId).Text = values(TableEnum.e_ItemId) Then
                    isMatch = True
                    Exit For
                End If
            Next i
            newrow = New Row(values)
            If isMatch = False Then
                TableModel1.Rows.Add(newrow)
                x = TableModel1.Rows.Count - 1
            Else
                x = i
            End If
            ' After the search, i is either the matched row or one past the last scanned row,
            ' which is where a new row was just appended. Either way, removing at i drops the
            ' ended listing.
            If values(TableEnum.e_TimeLeft) = "Ended" And ShowEnded = False Then
                TableModel1.Rows.RemoveAt(i)
            Else
                ' Stores minutes to the end, padded to six digits, so the text sort orders
                ' numerically; 95 minutes becomes "000095".
                values(TableEnum.e_TimeLeftSecs) = Format(DateDiff(DateInterval.Minute, Now.ToUniversalTime(), rstTransactions.Fields("EndTime").Value), "000000")
                For i = 0 To XPTable.ColumnCount - 1
                    TableModel1(x, i).Text = values(i)
                Next
                If Not values(TableEnum.e_TimeLeft) = "Ended" Or ShowEnded = True Then
                    ' Adds the current price times the quantity not yet sold; a price of 10 with
                    ' quantity 3 and 1 sold adds 20.
                    t = t + rstTransactions.Fields("CurrentPrice").Value * (rstTransactions.Fields("Quantity").Value - rstTransactions.Fields("QuantitySold").Value)
                    ' A listing counts toward the will-sell total only if it has at least one bid
                    ' and its current price is at or above the reserve.
                    If rstTransactions.Fields("BidCount").Value > 0 AndAlso rstTransactions.Fields("CurrentPrice").Value >= rstTransactions.Fields("ReservePrice").Value Then
                        wt = wt + rstTransactions.Fields("CurrentPrice").Value
                    End If
                    ' The price turns red when the listing was updated within the last three
                    ' hours, compared in UTC.
                    If lastUpdate > DateAdd(DateInterval.Hour, -3, Now.ToUniversalTime) Then
                        TableModel1(x, TableEnum.e_Price).ForeColor = Color.Red
                    End If
                    x = x + 1
                End If
            End If

            rstTransactions.MoveNext()
        Loop
        XPTable.EndUpdate()
        ' Ascending order on the padded minutes puts the soonest-ending listings first.
        XPTable.Sort(TableEnum.e_TimeLeftSecs, SortOrder.Ascending)
        lblTotalSales.Text = mSiteInfo.CurrencyCodeString & Format(t, "0.00")
        lblWillSell.Text = mSiteInfo.CurrencyCodeString & Format(wt, "0.00")

        rstTransactions.Close()

    End Sub

    ''' <summary>
    ''' Start-time and end-time options enable only their own pair of date pickers.
    ''' </summary>
    Private Sub OptStartTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptStartTime.CheckedChanged
        If OptStartTime.Checked Then
            DatePickStartFrom.Enabled = True
            DatePickStartTo.Enabled = True
            DatePickEndFrom.Enabled = False
            DatePickEndTo.Enabled = False
        End If
    End Sub

    Private Sub OptEndTime_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptEndTime.CheckedChanged
        If OptEndTime.Checked Then
            DatePickStartFrom.Enabled = False
            DatePickStartTo.Enabled = False
            DatePickEndFrom.Enabled = True
            DatePickEndTo.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Runs each second. While GetSellingRunning is set, it only marks that new data is coming; on
    ''' the first tick after the flag clears, it rebuilds the grid once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusTimer.Tick
        If GetSellingRunning Then
            GettingNewData = True
            ThreadRunning.Text = "Running"

        Else
            If GettingNewData Then
                GettingNewData = False
                RedoTable()
            End If
            ThreadRunning.Text = "Stopped"
        End If
        ' Shows the time of the last GetSelling call on every tick.
        txtLastCall.Text = LastCall("GetSelling").ToString
    End Sub

    ''' <summary>
    ''' Runs the seller-list fetch on the form's context and then rebuilds the grid from the stored
    ''' data.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click


        Dim o As Object
        Dim scGetSellerList As New GetSellerList
        scGetSellerList.Context = Context
        o = New Object
        scGetSellerList.GetSellerListWriteDB2(o)
        RedoTable()


    End Sub

    Private Sub XPTable_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTable.DoubleClick
        Dim x As Integer
        Dim y As Integer
        Dim itemid As String

        ' The Row check below skips opening a window when the focused row is -1.
        x = Me.XPTable.FocusedCell.Row
        y = Me.XPTable.FocusedCell.Column

        itemid = ""
        Dim frmW As frmWebWindow
        If x > -1 Then
            itemid = TableModel1(x, TableEnum.e_ItemId).Text
            frmW = New frmWebWindow
            frmW.SetItemId = itemid
            ' Opens a web window for the item id read from the hidden-index column of the focused
            ' row, with its interval timer set to zero.
            frmW.SetViewItemURL = MakeURL(itemid)
            frmW.p_intervaltimer = 0
            frmW.Show()
        End If

    End Sub

    Private Sub XPTable_EndSort(ByVal sender As Object, ByVal e As XPTable.Events.ColumnEventArgs) Handles XPTable.EndSort
        If e.Column.Text = "TimeLeft" Then
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Column 11 is the TransactionID column in TableEnum order.
        XPTable.Sort(11, SortOrder.Ascending)
    End Sub

    Private Sub GrpResult_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrpResult.Enter

    End Sub
End Class
