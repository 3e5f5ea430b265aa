' Shows a user's eBay buying activity in four XPTable grids (watched, bid on, won and lost items),
' plus a routine that can fill a fifth grid from a seller list. Load styles the grids and adds
' their columns, then starts a timer whose first tick turns itself off and runs the fetch; the
' refresh button runs the same fetch again. Each fetch clears all four table models, gets one
' response from cGetMyeBayBuying, and writes each section that is not Nothing as rows of formatted
' strings. Both request routines hand the form's public context to their call objects.
Option Strict Off
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call
Public Class frmGetMyeBayBuying
    ''' <summary>
    ''' Nothing in this class assigns it, so it must be set from outside before the first timer
    ''' tick, because each request object copies it onto its Context.
    ''' </summary>
    Public context As ApiContext
    ''' <summary>
    ''' An 11-slot buffer (indexes 0 to 10) that GetSellerList refills for every row.
    ''' GetMyEbayBuying declares its own six-slot local with the same name, which hides this field
    ''' there.
    ''' </summary>
    Private listparams(10) As String

    ''' <summary>
    ''' Each grid gets five columns, matching the five strings that GetMyEbayBuying writes per row.
    ''' Each grid is styled through the Table of the model that GetMyEbayBuying fills for it: XPBid
    ''' uses TableModel4, XPLost uses TableModel2, XPWon uses TableModel1 and XPWatch uses
    ''' TableModel3.
    ''' </summary>
    Private Sub InitializeTable()

        'Create the column model 
        XPBid.BeginInit()
        XPBid.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPBid.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        XPBid.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPBid.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 50, True))
        XPBid.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))

        TableModel4.Table.BackColor = Color.Azure
        TableModel4.Table.AlternatingRowColor = Color.LightCyan
        TableModel4.Table.ForeColor = Color.Black


        XPBid.EndInit()

        XPLost.BeginInit()
        XPLost.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPLost.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        XPLost.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPLost.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 50, True))
        XPLost.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))

        TableModel2.Table.BackColor = Color.Azure
        TableModel2.Table.AlternatingRowColor = Color.LightCyan
        TableModel2.Table.ForeColor = Color.Black


        XPLost.EndInit()

        XPWon.BeginInit()
        XPWon.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPWon.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        XPWon.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPWon.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 50, True))
        XPWon.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black

        XPWon.EndInit()

        XPWatch.BeginInit()
        XPWatch.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        XPWatch.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        XPWatch.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPWatch.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 50, True))
        XPWatch.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))

        TableModel3.Table.BackColor = Color.Azure
        TableModel3.Table.AlternatingRowColor = Color.LightCyan
        TableModel3.Table.ForeColor = Color.Black
        XPWatch.EndInit()

    End Sub

    ''' <summary>
    ''' Fills TableModel5 with listings that end between 30 days ago and 30 days ahead. It keeps
    ''' only those whose EndTime is still after Now, so ended listings in that window are dropped.
    ''' </summary>
    Private Sub GetSellerList()
        Dim requestData As New GetSellerList
        requestData.Context = context

        TableModel5.Rows.Clear()
        Dim sList() As GetSellerList.SellerListType

        sList = requestData.GetSellerList("", Now.AddDays(-30), Now.AddDays(30))
        Dim rowT As XPTable.Models.Row
        For i = 0 To UBound(sList) - 1

            If sList(i).EndTime > Now Then
                listparams(0) = sList(i).itemid
                listparams(1) = sList(i).Title

                ' Currency prefix plus a two-decimal price, so 12.5 becomes the prefix followed by
                ' "12.50".
                listparams(2) = CurrencyString(sList(i).CurrentPriceCurrency) & Format(sList(i).CurrentPrice, "0.00")

                listparams(3) = sList(i).QuantitySold.ToString
                listparams(4) = sList(i).BidCount.ToString
                listparams(5) = sList(i).TimeLeft
                ' Slots 6 to 8 are filled out of order: message count goes in 6, watch count in 7
                ' and the best-offer flag in 8.
                listparams(8) = sList(i).BestOfferEnabled.ToString
                listparams(7) = sList(i).WatchCount.ToString
                listparams(6) = sList(i).MessageCount.ToString

                listparams(9) = ""

                rowT = New XPTable.Models.Row(listparams)

                TableModel5.RowHeight = 20
                TableModel5.Rows.Add(rowT)
            End If
        Next
        ' Lets pending window messages run, so the filled grid can repaint before control returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Clears all four models before fetching, so a failed or empty response leaves blank grids,
    ''' not stale rows. Each section is optional: a section that is Nothing adds no rows.
    ''' </summary>
    Private Sub GetMyEbayBuying()
        Dim i As Integer
        TableModel1.Rows.Clear()
        TableModel2.Rows.Clear()
        TableModel3.Rows.Clear()
        TableModel4.Rows.Clear()

        Dim MMyeBay As New cGetMyeBayBuying
        MMyeBay.Context = context
        Dim mResponse As cGetMyeBayBuying.eBayBuyingType
        ' One request returns every section. Watch goes to TableModel3, Bid to TableModel4, Won to
        ' TableModel1 and Lost to TableModel2.
        mResponse = MMyeBay.ReturnMyeBayBuying(1)
        ' Only slots 0 to 4 are written below, so slot 5 stays Nothing in every row.
        Dim listparams(5) As String

        Dim rowW As XPTable.Models.Row
        Dim row As XPTable.Models.Row
        Dim row3 As XPTable.Models.Row
        Dim row4 As XPTable.Models.Row

        If Not mResponse.Watch Is Nothing Then
            XPWatch.BeginUpdate()
            For i = 0 To mResponse.Watch.ItemArray.Count - 1
                listparams(0) = mResponse.Watch.ItemArray(i).ItemID
                listparams(1) = mResponse.Watch.ItemArray(i).Title
                listparams(2) = CurrencyString(mResponse.Watch.ItemArray(i).Currency) & Format(mResponse.Watch.ItemArray(i).SellingStatus.CurrentPrice.Value, "0.00")
                listparams(3) = mResponse.Watch.ItemArray(i).SellingStatus.BidCount.ToString
                ' The time-left column takes whatever text GetTimeDiff builds from the listing's
                ' end time; the check below relies on it returning "Ended".
                listparams(4) = GetTimeDiff(mResponse.Watch.ItemArray(i).ListingDetails.EndTime)
                row3 = New XPTable.Models.Row(listparams)
                TableModel3.RowHeight = 20
                TableModel3.Rows.Add(row3)
                ' Rows(i) is the row just added: the model was cleared above and each pass adds
                ' exactly one row, so the row index matches the loop index.
                If listparams(4) = "Ended" Then
                    TableModel3.Rows(i).BackColor = Color.LightPink
                End If
            Next
            XPWatch.EndUpdate()
        End If

        If Not mResponse.Bid Is Nothing Then
            For i = 0 To mResponse.Bid.ItemArray.Count - 1
                listparams(0) = mResponse.Bid.ItemArray(i).ItemID
                listparams(1) = mResponse.Bid.ItemArray(i).Title
                listparams(2) = CurrencyString(mResponse.Bid.ItemArray(i).Currency) & Format(mResponse.Bid.ItemArray(i).SellingStatus.CurrentPrice.Value, "0.00")
                listparams(3) = mResponse.Bid.ItemArray(i).SellingStatus.BidCount.ToString
                listparams(4) = GetTimeDiff(mResponse.Bid.ItemArray(i).ListingDetails.EndTime)
                row4 = New XPTable.Models.Row(listparams)
                TableModel4.RowHeight = 20
                TableModel4.Rows.Add(row4)
            Next

        End If

        If Not mResponse.Won Is Nothing Then
            ' Won entries come from order transactions, not items. The price is the transaction
            ' total, the bids column is blank, and the time column uses the transaction's creation
            ' date instead of a listing end time.
            For i = 0 To mResponse.Won.OrderTransactionArray.Count - 1
                listparams(0) = mResponse.Won.OrderTransactionArray(i).Transaction.Item.ItemID
                listparams(1) = mResponse.Won.OrderTransactionArray(i).Transaction.Item.Title
                listparams(2) = CurrencyString(mResponse.Won.OrderTransactionArray(i).Transaction.TotalPrice.currencyID) & Format(mResponse.Won.OrderTransactionArray(i).Transaction.TotalPrice.Value, "0.00")
                listparams(3) = ""
                listparams(4) = GetTimeDiff(mResponse.Won.OrderTransactionArray(i).Transaction.CreatedDate)
                row = New XPTable.Models.Row(listparams)
                TableModel1.RowHeight = 20
                TableModel1.Rows.Add(row)
            Next

        End If

        If Not mResponse.Lost Is Nothing Then
            For i = 0 To mResponse.Lost.ItemArray.Count - 1
                listparams(0) = mResponse.Lost.ItemArray(i).ItemID
                listparams(1) = mResponse.Lost.ItemArray(i).Title
                listparams(2) = CurrencyString(mResponse.Lost.ItemArray(i).Currency) & Format(mResponse.Lost.ItemArray(i).SellingStatus.CurrentPrice.Value, "0.00")
                listparams(3) = mResponse.Lost.ItemArray(i).SellingStatus.BidCount.ToString
                listparams(4) = GetTimeDiff(mResponse.Lost.ItemArray(i).ListingDetails.EndTime)
                rowW = New XPTable.Models.Row(listparams)

                TableModel2.RowHeight = 20
                TableModel2.Rows.Add(rowW)
            Next
        End If
        ' Lets pending messages run so all four grids can repaint after the batch of row
        ' additions.
        Application.DoEvents()
    End Sub

    Private Sub GetAllItems()
        Try
            ' Any exception ends the load and shows its message. Tables already cleared or partly
            ' filled stay as they are.
            GetMyEbayBuying()
        Catch ex As Exception
            ' The form's caption is the dialog title; the error text is the exception message as
            ' thrown.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Skins the form, shares one gradient header renderer across all four grids, and shows the
    ''' form before building the columns. The first fetch waits for a timer tick instead of running
    ''' here, so Load returns and the form appears before the fetch blocks.
    ''' </summary>
    Private Sub frmMyeBay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SkinForm(Me)

        Dim hr As New XPTable.Renderers.XPHeaderRenderer
        Dim grhr As New XPTable.Renderers.GradientHeaderRenderer
        XPWon.HeaderRenderer = grhr
        XPLost.HeaderRenderer = grhr
        XPBid.HeaderRenderer = grhr
        XPWatch.HeaderRenderer = grhr
        Me.Show()
        InitializeTable()
        ' 1000 ms, so the first fetch starts about one second after Load.
        Timer1.Interval = 1000
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Manual reload; it runs the same error-handled path as the startup tick.
    ''' </summary>
    Private Sub btnSellRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSellRefresh.Click
        GetAllItems()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first, so the timer fires only once; later reloads come only from the refresh
        ' button.
        Timer1.Enabled = False

        GetAllItems()
    End Sub
End Class
