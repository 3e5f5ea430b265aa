' Lists the user's current selling listings in a grid and refreshes it on load, from the refresh
' button, and every minute from a timer. Each refresh flags every row inactive, walks the
' recordset from GetCurrentlySelling so that UpdateRow adds or rewrites one row per listing and
' clears its flag, and then deletes rows that are still flagged. UpdateList is keyed by item id
' and holds the time each listing's bid count last changed, which sets the colour of the price and
' bid cells. The two running totals are reset and rebuilt on every pass. Clicking an item id opens
' a web window, and clicking a Q's cell opens a reply dialog.
Imports ADODB

Public Class frmProAllSelling
    Private RS As Recordset
    ''' <summary>
    ''' Zeroed at the start of RedoTable and added to once per listing in UpdateRow.
    ''' </summary>
    Private TotalSales As Single = 0
    Private TotalWillSell As Single = 0
    ''' <summary>
    ''' Maps item id to a Date. The collection is created in InitializeTable and kept for the life
    ''' of the form, so keys for removed rows stay in it.
    ''' </summary>
    Private UpdateList As Collection
    Public Event ShowEntity(ByVal entity As cEntities.SellingEntityType)

    ''' <summary>
    ''' Values index both strRow and the grid cells, so this order must match the order in which
    ''' InitializeTable adds the columns.
    ''' </summary>
    Private Enum ColDefs
        cCheckBox
        cImage
        cItemId
        cTitle
        cPrice
        cReserve
        cQuantity
        cSold
        cBids
        cTimeLeft
        cQs
        cWs
        cTransactionId
        cTimeLeftSeconds
        cHighBidder
        cInactive
    End Enum
    ''' <summary>
    ''' Passes the status control's ShowEntity event on to this form's own listeners.
    ''' </summary>
    Private Sub NewEntity(ByVal entity As cEntities.SellingEntityType) Handles CtlProStatusSelling1.ShowEntity
        RaiseEvent ShowEntity(entity)
    End Sub
    Private Sub InitializeTable()
        UpdateList = New Collection
        Me.XPTable.BeginInit()
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("", 20, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Image", 20, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemId", 80, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 250, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Reserve", 50, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("#", 40, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Sold", 40, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Bids", 40, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeft", 75, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Q's", 40, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("W's", 40, True))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TransactionID", 20, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TimeLeftSecs", 50, False))
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("High Bidder", 150, True))
        ' The last column is the inactive flag that RedoTable and UpdateRow use to mark rows for
        ' removal.
        Me.XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("", 20, False))

        TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 25

        Me.XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.CustomKey
        Me.XPTable.EndInit()
    End Sub


    ''' <summary>
    ''' Mark-and-sweep refresh: rows not confirmed by the current recordset are dropped, and totals
    ''' are recomputed from scratch.
    ''' </summary>
    Private Sub RedoTable()
        Dim I As Integer
        Dim CS As cSellingCalls
        TotalSales = 0
        TotalWillSell = 0
        Me.XPTable.BeginUpdate()
        For I = 0 To Me.XPTable.TableModel.Rows.Count - 1
            ' Assume every row is gone until UpdateRow finds its listing again.
            TableModel1(I, ColDefs.cInactive).Checked = True
        Next


        CS = New cSellingCalls
        RS = CS.GetCurrentlySelling
        Do Until RS.EOF
            UpdateRow(RS)
            RS.MoveNext()
        Loop
        RS.Close()

        For I = 0 To Me.XPTable.TableModel.Rows.Count - 1
            If Me.XPTable.TableModel.Rows.Count = 0 Or I >= Me.XPTable.TableModel.Rows.Count Then
                Exit For
            End If
            If TableModel1(I, ColDefs.cInactive).Checked Then
                TableModel1.Rows.RemoveAt(I)
                I = I - 1
            End If
        Next
        Me.XPTable.EndUpdate()

        lblTotalSales.Text = CurrencyCodeString & Format(TotalSales, "0.00")
        lblWillSell.Text = CurrencyCodeString & Format(TotalWillSell, "0.00")

    End Sub
    ''' <summary>
    ''' Builds one row of text from the current record, then merges it into the grid by matching
    ''' item id, restyles the cells and adds to the totals.
    ''' </summary>
    Private Sub UpdateRow(ByVal RS As Recordset)
        Dim ExistingRow As Boolean
        Dim I As Integer, J As Integer
        Dim Diff As Integer
        Dim B As cSellingCalls
        Dim RSselling As Recordset
        Dim SellingRow As Boolean
        Dim Diffs As Integer

        Dim strRow(Me.XPTable.ColumnCount - 1) As String
        Dim r As XPTable.Models.Row
        J = 0

        strRow(ColDefs.cCheckBox) = ""
        strRow(ColDefs.cImage) = ""
        strRow(ColDefs.cItemId) = RS.Fields("ListingID").Value '"2"
        strRow(ColDefs.cTitle) = RS.Fields("Title").Value '"3"
        ' When CurrentPrice is zero, the start price is shown instead.
        If RS.Fields("CurrentPrice").Value = 0 Then
            strRow(ColDefs.cPrice) = CurrencyString(RS.Fields("CurrencyId").Value) & Format(RS.Fields("StartPrice").Value, "0.00") '"4"
        Else
            strRow(ColDefs.cPrice) = CurrencyString(RS.Fields("CurrencyId").Value) & Format(RS.Fields("CurrentPrice").Value, "0.00") '"4"
        End If
        If RS.Fields("ReservePrice").Value > 0 Then strRow(ColDefs.cReserve) = CurrencyString(RS.Fields("CurrencyId").Value) & Format(RS.Fields("ReservePrice").Value, "0.00") Else strRow(ColDefs.cReserve) = "-" '"5"

        strRow(ColDefs.cQuantity) = RS.Fields("Quantity").Value '"6"
        strRow(ColDefs.cSold) = RS.Fields("QuantitySold").Value '"7"
        strRow(ColDefs.cBids) = RS.Fields("BidCount").Value '"8"
        If RS.Fields("TimeLeft").Value IsNot DBNull.Value Then
            strRow(ColDefs.cTimeLeft) = MinsToString(RS.Fields("TimeLeft").Value)
        End If
        strRow(ColDefs.cQs) = RS.Fields("MessageCount").Value
        strRow(ColDefs.cWs) = RS.Fields("WatchCount").Value
        RSselling = New ADODB.Recordset
        B = New cSellingCalls
        ' Only the first bidder record is used, as the high bidder shown with their feedback in
        ' brackets.
        RSselling = B.GetBidders(RS.Fields("ListingID").Value)


        If RSselling.EOF Then
            strRow(ColDefs.cHighBidder) = "-"
        Else
            strRow(ColDefs.cHighBidder) = RSselling.Fields("OfferUserId").Value & " (" & RSselling.Fields("UserFeedback").Value & ")"
        End If

        If RS.Fields("TimeLeft").Value IsNot DBNull.Value Then
            ' Padding to six digits turns 125 into 000125, so comparing this hidden column as text
            ' matches numeric order below a million.
            strRow(ColDefs.cTimeLeftSeconds) = Format(RS.Fields("TimeLeft").Value, "000000")
        End If
        r = New XPTable.Models.Row(strRow)
        ExistingRow = False

        For I = 0 To Me.XPTable.RowCount - 1
            If TableModel1(I, ColDefs.cItemId).Text = strRow(ColDefs.cItemId) Then
                ExistingRow = True
                TableModel1(I, ColDefs.cInactive).Checked = False
                Exit For
            End If
        Next

        SellingRow = False
        If Not ExistingRow Then
            'row is not there, add it
            TableModel1.Rows.Add(r)
            J = TableModel1.Rows.Count - 1
            Try
                ' New listings are stamped two hours back so they start out black. If the key
                ' already exists, for example for a listing that was removed and has come back,
                ' Add throws and the old time is kept.
                UpdateList.Add(DateAdd(DateInterval.Hour, -2, Now), strRow(ColDefs.cItemId))
            Catch Ex As Exception
            End Try
            TableModel1(J, ColDefs.cInactive).Checked = False

        Else
            J = I

            ' A changed bid count marks the listing as recently active.
            If TableModel1(J, ColDefs.cBids).Text <> strRow(ColDefs.cBids) Then SellingRow = True
        End If


        ' Overwrites the text of every cell in the row, including the one just created from r.
        For I = 0 To Me.XPTable.ColumnCount - 1
            TableModel1(J, I).Text = strRow(I)
        Next
        If SellingRow Then
            ' The key is replaced because a Collection cannot update a value in place.
            UpdateList.Remove(strRow(ColDefs.cItemId))
            UpdateList.Add(Now, strRow(ColDefs.cItemId))
        End If

        ' The age of the last change picks the colour: 10 minutes gives red, 45 gives orange, and
        ' 90 gives black.
        Diffs = DateDiff(DateInterval.Minute, UpdateList(strRow(ColDefs.cItemId)), Now)
        If Diffs > 60 Then
            TableModel1(J, ColDefs.cPrice).ForeColor = Color.Black
            TableModel1(J, ColDefs.cBids).ForeColor = Color.Black
        ElseIf Diffs > 30 Then
            TableModel1(J, ColDefs.cPrice).ForeColor = Color.Orange
            TableModel1(J, ColDefs.cBids).ForeColor = Color.Orange
        Else
            TableModel1(J, ColDefs.cPrice).ForeColor = Color.Red
            TableModel1(J, ColDefs.cBids).ForeColor = Color.Red
        End If

        ' Bold marks any listing with at least one bid.
        If CInt(TableModel1(J, ColDefs.cBids).Text) > 0 Then TableModel1(J, ColDefs.cBids).Font = New System.Drawing.Font(TableModel1(J, ColDefs.cBids).Font, FontStyle.Bold)


        ' Adds the current price times the unsold quantity, for example 12.50 × (3 − 1) = 25.00.
        TotalSales += RS.Fields("CurrentPrice").Value * (RS.Fields("Quantity").Value - RS.Fields("QuantitySold").Value)
        ' Counts the current price once when there are bids and it meets the reserve. A reserve of
        ' zero is always met.
        If RS.Fields("BidCount").Value > 0 AndAlso (RS.Fields("CurrentPrice").Value >= RS.Fields("ReservePrice").Value) Then TotalWillSell += RS.Fields("CurrentPrice").Value

        ' Highlights listings that have messages, matching the Q's click action.
        If CInt(strRow(ColDefs.cQs)) > 0 Then
            TableModel1(J, ColDefs.cQs).ForeColor = Color.Fuchsia
            TableModel1(J, ColDefs.cQs).Font = New System.Drawing.Font(TableModel1(J, ColDefs.cQs).Font, FontStyle.Underline)
        End If


        ' Styles the item id as a link for the click handler below.
        TableModel1(J, ColDefs.cItemId).ForeColor = Color.Blue
        TableModel1(J, ColDefs.cItemId).Font = New System.Drawing.Font(TableModel1(J, ColDefs.cItemId).Font, FontStyle.Underline)
        RSselling.Close()
        RSselling = Nothing

    End Sub

    ''' <summary>
    ''' Acts on the focused cell after a click: the item id column opens the listing page, and the
    ''' Q's column opens a modal reply window.
    ''' </summary>
    Private Sub ActionOnClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click

        Dim intRow As Integer
        Dim intColumn As Integer
        Dim strItemId As String
        Dim wbWindow As frmWebWindow
        Dim frmResponse As frmProMessageResponse

        intRow = Me.XPTable.FocusedCell.Row
        intColumn = Me.XPTable.FocusedCell.Column
        strItemId = ""
        ' A negative row means no cell is focused.
        If intRow < 0 Then Exit Sub

        If intColumn = ColDefs.cItemId Then
            strItemId = TableModel1(intRow, ColDefs.cItemId).Text
            wbWindow = New frmWebWindow
            wbWindow.SetItemId = strItemId
            wbWindow.SetViewItemURL = MakeURL(strItemId)
            wbWindow.p_intervaltimer = 0
            wbWindow.Show()
        End If
        If intColumn = ColDefs.cQs Then
            'Open Reply Window
            frmResponse = New frmProMessageResponse
            frmResponse.Context = cContext.Context
            frmResponse.ItemId = TableModel1(intRow, ColDefs.cItemId).Text
            frmResponse.ShowDialog()
        End If

    End Sub

    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim H As XPTable.Renderers.GradientHeaderRenderer
        H = New XPTable.Renderers.GradientHeaderRenderer()
        Me.XPTable.HeaderRenderer = H

        ' Columns must exist before RedoTable fills rows by column index, and the timer starts
        ' only after the first fill.
        InitializeTable()
        RedoTable()
        tmrUpdate.Interval = 60000
        tmrUpdate.Enabled = True
        Me.CtlProStatusSelling1.Context = cContext.Context
        Me.CtlProStatusSelling1.RefreshStatus()
    End Sub
    Public Sub Bind()
        RedoTable()
    End Sub

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        ' Refreshing is skipped while the user is being changed.
        If ChangeUserInProgress Then Exit Sub
        With New cSellingStatus
            .Context = cContext.Context
            ' Fetches the selling status first, then Bind rebuilds the grid from it.
            .GetSelling(sender)
        End With
        Bind()
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        If ChangeUserInProgress Then
            ' The timer is switched off here and this handler never turns it back on.
            tmrUpdate.Enabled = False
            Exit Sub
        End If
        Me.CtlProStatusSelling1.Context = cContext.Context
        Me.CtlProStatusSelling1.RefreshStatus()
        Bind()
    End Sub
End Class
