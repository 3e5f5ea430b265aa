' Shows a seller's active, sold and unsold listings in three grid tables, all filled from one call
' to cGetMyeBaySelling.ReturnMyeBaySelling. On load the form is skinned, given gradient headers
' and shown. InitializeTable then builds the columns once, and GetAllItems fills the rows. The
' refresh button and the timer repeat only the fill. Each fill clears a table model and rebuilds
' its rows from the shared listparams buffer, which is resized to that table's column count first.
' A section of the result that is Nothing leaves its table empty.
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports System.Deployment.Application
Imports System.IO.Compression
Imports DalriRa.frmMain
Imports Microsoft.VisualBasic

Public Class frmGetMyeBaySelling
    ''' <summary>
    ''' Handed to each cGetMyeBaySelling instance. It is read during Load, so it has to be assigned
    ''' before the form is shown.
    ''' </summary>
    Public context As ApiContext
    ''' <summary>
    ''' Shared cell buffer for building rows. Its declared size is replaced by a ReDim to the
    ''' current table's column count before each section is filled.
    ''' </summary>
    Private listparams(10) As String
    ''' <summary>
    ''' Only appends columns, so a second call would duplicate every column; Load calls it once. The
    ''' column order fixes the listparams index each value must use.
    ''' </summary>
    Private Sub InitializeTable()
        Me.XPSelling.BeginInit()
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Temp", 50, True))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 50, True))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))
        ' Fed the string "True" or "False" from BestOfferEnabled; the checked state is set from the Boolean.
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("Best Offer", 20, True))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("WatchCount", 75, True))
        Me.XPSelling.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("QCount", 75, True))

        Me.TableModel1.Table.BackColor = Color.Azure
        Me.TableModel1.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel1.Table.ForeColor = Color.Black
        Me.XPSelling.EndInit()

        Me.XPSold.BeginInit()
        ' The Bids and TimeLeft columns of this table are always given empty strings.
        Me.XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        Me.XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        Me.XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        Me.XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 50, True))
        Me.XPSold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))

        Me.TableModel2.Table.BackColor = Color.Azure
        Me.TableModel2.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel2.Table.ForeColor = Color.Black
        Me.XPSold.EndInit()

        Me.XPUnsold.BeginInit()
        ' Index 2 takes Quantity and index 3 takes QuantityAvailable; TimeEnded is always left
        ' blank.
        Me.XPUnsold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemID", 50, False))
        Me.XPUnsold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 300, True))
        Me.XPUnsold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Qty Listed", 50, True))
        Me.XPUnsold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Qty Sold", 50, True))
        Me.XPUnsold.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeEnded", 75, True))

        Me.TableModel3.Table.BackColor = Color.Azure
        Me.TableModel3.Table.AlternatingRowColor = Color.LightCyan
        Me.TableModel3.Table.ForeColor = Color.Black
        Me.XPUnsold.EndInit()
    End Sub

    Private Sub GetMyeBaySelling()
        Dim obj As New cGetMyeBaySelling
        obj.Context = Me.context

        ' This single call supplies all three sections, Selling, Sold and Unsold, which are
        ' rendered below.
        Dim ret As cGetMyeBaySelling.SellingReturnType = obj.ReturnMyeBaySelling(1)
        Dim i As Integer
        Dim v As Integer

        'selling items
        Me.TableModel1.Rows.Clear()
        Me.XPSelling.BeginUpdate()
        ' ReDim without Preserve gives one empty slot per column, so nine selling columns give
        ' indices 0 to 8.
        ReDim listparams(Me.XPSelling.ColumnCount - 1)
        If ret.Selling Is Nothing = False Then
            For i = 0 To ret.Selling.ItemArray.Count - 1
                listparams(0) = ret.Selling.ItemArray.Item(i).ItemID
                listparams(1) = ret.Selling.ItemArray.Item(i).Title
                ' Currency prefix followed by the price to two decimals, so a value of 12.5 shows
                ' as the prefix then "12.50".
                listparams(2) = mSiteInfo.CurrencyString(ret.Selling.ItemArray.Item(i).Currency) & Format(ret.Selling.ItemArray.Item(i).SellingStatus.CurrentPrice.Value, "0.00")
                listparams(3) = ""
                listparams(4) = ret.Selling.ItemArray.Item(i).SellingStatus.BidCount.ToString()
                listparams(5) = ConvertTimeStr(ret.Selling.ItemArray.Item(i).TimeLeft)
                listparams(6) = ret.Selling.ItemArray.Item(i).BestOfferEnabled.ToString()
                listparams(7) = ret.Selling.ItemArray.Item(i).WatchCount.ToString()
                listparams(8) = ret.Selling.ItemArray.Item(i).QuestionCount.ToString()
                Dim row As New XPTable.Models.Row(listparams)
                ' The cell's text is the string "True" or "False", while its tick comes from the
                ' Boolean itself.
                row.Cells(6).Checked = ret.Selling.ItemArray.Item(i).BestOfferEnabled

                ' Set on every pass to the same value, so the table ends with 20-pixel rows once
                ' any row is added.
                Me.TableModel1.RowHeight = 20
                Me.TableModel1.Rows.Add(row)
            Next
        End If
        Me.XPSelling.EndUpdate()

        'sold items
        Me.TableModel2.Rows.Clear()
        ' Shrinks the buffer to the five sold columns, so a row never carries the leftover selling
        ' values at indices 5 to 8.
        ReDim listparams(Me.XPSold.ColumnCount - 1)
        Me.XPSold.BeginUpdate()
        If ret.Sold Is Nothing = False Then
            For i = 0 To ret.Sold.OrderTransactionArray.Count - 1
                ' Each sold entry has either a single Transaction or an Order. When Transaction is
                ' Nothing, Order is used without a check, and each of its transactions becomes its
                ' own row, so an order of three transactions adds three rows.
                If ret.Sold.OrderTransactionArray.Item(i).Transaction Is Nothing = False Then
                    'single transaction
                    listparams(0) = ret.Sold.OrderTransactionArray.Item(i).Transaction.Item.ItemID
                    listparams(1) = ret.Sold.OrderTransactionArray.Item(i).Transaction.Item.Title
                    ' Unlike the order branch below, there is no fallback to BuyItNowPrice here,
                    ' so a missing TransactionPrice gives a blank price.
                    If ret.Sold.OrderTransactionArray.Item(i).Transaction.TransactionPrice Is Nothing = False Then
                        listparams(2) = mSiteInfo.CurrencyString(ret.Sold.OrderTransactionArray.Item(i).Transaction.TransactionPrice.currencyID) & Format(ret.Sold.OrderTransactionArray.Item(i).Transaction.TransactionPrice.Value, "0.00")
                    Else
                        listparams(2) = ""
                    End If
                    listparams(3) = ""
                    listparams(4) = ""
                    Dim row As New XPTable.Models.Row(listparams)

                    Me.TableModel2.RowHeight = 20
                    Me.TableModel2.Rows.Add(row)
                Else
                    For v = 0 To ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Count - 1
                        listparams(0) = ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).Item.ItemID
                        listparams(1) = ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).Item.Title
                        If ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).TransactionPrice Is Nothing = False Then
                            listparams(2) = mSiteInfo.CurrencyString(ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).TransactionPrice.currencyID) & Format(ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).TransactionPrice.Value, "0.00")
                        ElseIf ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).Item.BuyItNowPrice Is Nothing = False Then
                            listparams(2) = mSiteInfo.CurrencyString(ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).Item.BuyItNowPrice.currencyID) & Format(ret.Sold.OrderTransactionArray.Item(i).Order.TransactionArray.Item(v).Item.BuyItNowPrice.Value, "0.00")
                        Else
                            listparams(2) = ""
                        End If
                        listparams(3) = ""
                        listparams(4) = ""
                        Dim row As New XPTable.Models.Row(listparams)

                        Me.TableModel2.RowHeight = 20
                        Me.TableModel2.Rows.Add(row)
                    Next
                End If

            Next
        End If
        Me.XPSold.EndUpdate()

        'EndedItems
        Me.TableModel3.Rows.Clear()
        ReDim listparams(Me.XPUnsold.ColumnCount - 1)
        Me.XPUnsold.BeginUpdate()
        If ret.Unsold Is Nothing = False Then
            For i = 0 To ret.Unsold.ItemArray.Count - 1
                ' Nothing entries are skipped, so they add no row at all rather than a blank one.
                If ret.Unsold.ItemArray.Item(i) Is Nothing = False Then
                    listparams(0) = ret.Unsold.ItemArray.Item(i).ItemID
                    listparams(1) = ret.Unsold.ItemArray.Item(i).Title
                    ' The Specified flags separate an absent quantity, shown as "-", from a real
                    ' zero, shown as "0".
                    If ret.Unsold.ItemArray.Item(i).QuantitySpecified = True Then
                        listparams(2) = CStr(ret.Unsold.ItemArray.Item(i).Quantity)
                    Else
                        listparams(2) = "-"
                    End If
                    If ret.Unsold.ItemArray.Item(i).QuantityAvailableSpecified = True Then
                        listparams(3) = CStr(ret.Unsold.ItemArray.Item(i).QuantityAvailable)
                    Else
                        listparams(3) = "-"
                    End If
                    listparams(4) = ""
                    Dim row As New XPTable.Models.Row(listparams)

                    Me.TableModel3.RowHeight = 20
                    Me.TableModel3.Rows.Add(row)
                End If
            Next
        End If
        Me.XPUnsold.EndUpdate()
        ' Lets pending window messages, such as repaints after the three EndUpdate calls, run
        ' before control returns.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Single refresh entry point shared by Load, the refresh button and the timer.
    ''' </summary>
    Private Sub GetAllItems()
        GetMyeBaySelling()
    End Sub

    Private Sub frmMyeBay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call cSkinForm.SkinForm(Me)
        Dim hr As New XPTable.Renderers.XPHeaderRenderer
        Dim gradHr As New XPTable.Renderers.GradientHeaderRenderer

        Me.XPSelling.HeaderRenderer = gradHr
        Me.XPUnsold.HeaderRenderer = gradHr
        Me.XPSold.HeaderRenderer = gradHr
        ' Shown before the tables are built and the call is made, so the window is already visible
        ' while the fetch runs.
        Me.Show()
        InitializeTable()
        GetAllItems()
    End Sub

    Private Sub btnSellRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSellRefresh.Click
        GetAllItems()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled before fetching, so each time the timer is enabled it gives exactly one
        ' refresh.
        Timer1.Enabled = False
        GetAllItems()
    End Sub

End Class
