' Shows the seller's sold transactions in an XPTable grid, filtered by the current selling view
' and a period dropdown, and lets the user toggle status marks, print address labels and invoices,
' and email buyers. Bind picks a recordset from cSellingCalls by CurrentSellingEntity, RedoTable
' walks it, and UpdateRow inserts or refreshes one grid row per listing and transaction pair,
' storing each status as 0 or 1 in its icon cell's Tag. The click handler flips those Tags, writes
' the Winners table through the shared connection cnn, sends checkout, paid and shipped changes to
' the marketplace, and calls Bind again. Label printing takes two steps: a print command shows
' LabelSelect1, and its Finished event hands the chosen start label to printlabel, which can then
' mark the checked rows as shipped. A one-minute timer refreshes the status control and rebinds
' only while no row is checked.
Imports DalriRa.LabelPrint
Imports Microsoft.VisualBasic.ApplicationServices
Imports ADODB
Imports eBay.Service.Call
Imports eBay.Service.Core.Soap
Imports XPTable.Models
Imports XPTable.Editors
Imports XPTable.Renderers
Imports XPTable.Events


Public Class frmProSold

    Dim m_AwaitingCheckout As Boolean = True
    Dim m_AwaitingPayment As Boolean = True
    Dim m_PaymentPending As Boolean = True
    Dim m_AwaitingShipping As Boolean = True
    Dim m_Shipped As Boolean = True

    Public p_AwaitingCheckout As Integer = 0
    Public p_AwaitingPayment As Integer = 0
    Public p_PaymentPending As Integer = 0
    Public p_AwaitingShipping As Integer = 0
    Public p_Shipped As Integer = 0
    Private strSQL As String
    ''' <summary>
    ''' Grid column positions. Each value must match the order in which InitializeTable adds
    ''' columns, because every handler reads and writes cells by these indexes. Several are also
    ''' used as bare numbers elsewhere: cItemId is 2, cTitle is 3, cBuyer is 5 and cTransactionId is
    ''' 15, so reordering the enum also means changing those literals.
    ''' </summary>
    Private Enum ColDefs
        cSelect = 0
        cImg
        cItemId
        cTitle
        cSaleDate
        cBuyer
        cQuantity
        cPrice
        cPriceIncShipping
        cPaidDate
        cImgCheckoutStatus
        cImgPaidStatus
        cImgShipped
        cImgFeedbackLeft
        cImgFeedbackReceived
        cTransactionId
        cImgPrinted
        cImgArchived
        cEmail
        cOrderId
    End Enum

    ''' <summary>
    ''' The view that was last bound. Bind compares it with CurrentSellingEntity and clears the grid
    ''' only when the view has changed, so rebinding the same view updates rows in place. It starts
    ''' at Stats, which no Case in Bind selects, so the first Bind of a sold-item view clears the
    ''' grid.
    ''' </summary>
    Dim PreviousEntity As cEntities.SellingEntityType = cEntities.SellingEntityType.Stats
    ''' <summary>
    ''' Shared between Bind, which assigns the recordset for the chosen view, and RedoTable, which
    ''' reads it to the end and closes it. UpdateRow takes the recordset as a parameter with the
    ''' same name.
    ''' </summary>
    Private RS As ADODB.Recordset

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; for example
    ''' it's becomes it''s. Every listing, transaction and buyer value placed in SQL text in this
    ''' form goes through it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Adds the 20 columns in ColDefs order. The boolean argument is the column's visible flag, so
    ''' Status, ItemId, TransactionId and Email are created hidden, while their cells still hold the
    ''' keys and addresses that the handlers read.
    ''' </summary>
    Private Sub InitializeTable()
        ' Column and format setup sits between BeginInit and EndInit so the control applies it as
        ' one batch.
        XPTable.BeginInit()
        With XPTable
            .ColumnModel.Columns.Add(New CheckBoxColumn("P", 20, True))
            .ColumnModel.Columns.Add(New ImageColumn("Status", 20, False)) 'status icons
            .ColumnModel.Columns.Add(New TextColumn("ItemId", 20, False))            'item id and title
            .ColumnModel.Columns.Add(New TextColumn("Title", 275, True))
            .ColumnModel.Columns.Add(New TextColumn("SaleDate", 75, True))
            .ColumnModel.Columns.Add(New TextColumn("Buyer", 100, True))
            .ColumnModel.Columns.Add(New TextColumn("#", 50, True))
            .ColumnModel.Columns.Add(New TextColumn("Price", 50, True))
            .ColumnModel.Columns.Add(New TextColumn("Inc. Ship", 50, True))
            .ColumnModel.Columns.Add(New TextColumn("PaidDate", 75, True))
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))            'status icons
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))
            .ColumnModel.Columns.Add(New TextColumn("TransactionId", 20, False))
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))
            .ColumnModel.Columns.Add(New ImageColumn("", 20, True))

            .ColumnModel.Columns.Add(New TextColumn("Email", 20, False))
            .ColumnModel.Columns.Add(New TextColumn("OrderId", 50, True))

            'FORMAT TABLE
            TableModel1.Table.BackColor = Color.Azure
            TableModel1.Table.AlternatingRowColor = Color.LightCyan
            TableModel1.Table.ForeColor = Color.Black
            TableModel1.Table.Font = New Font("Tahoma", 7, FontStyle.Regular)
            TableModel1.RowHeight = 25
            .EditStartAction = EditStartAction.MouseUp

        End With
        XPTable.EndInit()
    End Sub


    ''' <summary>
    ''' Copies the current record of the recordset into the grid. It builds one display string per
    ''' column, finds the row with the same ItemId and TransactionId or appends a new one,
    ''' overwrites every cell's text, and then sets each status icon together with its Tag of 1 or
    ''' 0. The click handler later flips those Tags, so an icon and its Tag must always be set
    ''' together. Only the current record is read; the caller moves the recordset on.
    ''' </summary>
    Private Sub UpdateRow(ByVal RS As ADODB.Recordset)
        Dim row As Integer
        Dim RowFound As Boolean
        Dim PrintedIconFile, Value, Qty As String
        Dim R As XPTable.Models.Row
        ' Upper bound ColumnCount - 1 gives one slot per column, indexes 0 to 19.
        Dim displayvalues(Me.XPTable.ColumnCount - 1) As String
        With XPTable
            .BeginUpdate()
            ' Checkbox and image cells get empty text, because their state is kept in Checked,
            ' Image and Tag rather than in Text.
            displayvalues(ColDefs.cSelect) = ""
            displayvalues(ColDefs.cImg) = ""
            displayvalues(ColDefs.cItemId) = RS.Fields("Listings.ListingID").Value
            displayvalues(ColDefs.cTitle) = RS.Fields("Title").Value
            ' A null sale date leaves the cell blank. Otherwise "d-MMM" gives the day and
            ' abbreviated month; in an English culture, 5 March shows as 5-Mar.
            If RS.Fields("CreatedDate").Value Is DBNull.Value Then
                displayvalues(ColDefs.cSaleDate) = ""
            Else
                displayvalues(ColDefs.cSaleDate) = Format(RS.Fields("CreatedDate").Value, "d-MMM")
            End If
            displayvalues(ColDefs.cBuyer) = RS.Fields("BuyerUserID").Value
            displayvalues(ColDefs.cQuantity) = RS.Fields("Winners.Quantity").Value
            ' The currency symbol from CurrencyString is placed before the amount, which is
            ' formatted to two decimals; for example a FinalPrice of 12.5 becomes the symbol
            ' followed by 12.50.
            displayvalues(ColDefs.cPrice) = CurrencyString(RS.Fields("Winners.CurrencyId").Value) & Format(RS.Fields("FinalPrice").Value, "0.00")
            displayvalues(ColDefs.cPriceIncShipping) = CurrencyString(RS.Fields("winners.CurrencyId").Value) & Format(RS.Fields("ShippingPrice").Value, "0.00")
            ' A null paid flag gives a blank cell and True gives the paid date. When the flag is
            ' False, the slot stays Nothing and the cell gets no date text.
            If RS.Fields("Winners.PaidTimeSpecified").Value Is DBNull.Value Then
                displayvalues(ColDefs.cPaidDate) = ""
            Else
                If RS.Fields("Winners.PaidTimeSpecified").Value Then
                    displayvalues(ColDefs.cPaidDate) = Format(RS.Fields("Winners.PaidTime").Value, "d-MMM")
                End If
            End If
            displayvalues(ColDefs.cImgCheckoutStatus) = ""
            displayvalues(ColDefs.cImgPaidStatus) = ""
            displayvalues(ColDefs.cImgShipped) = ""
            displayvalues(ColDefs.cImgFeedbackLeft) = ""
            displayvalues(ColDefs.cImgFeedbackReceived) = ""
            displayvalues(ColDefs.cTransactionId) = RS.Fields("TransactionID").Value
            displayvalues(ColDefs.cImgPrinted) = ""
            displayvalues(ColDefs.cImgArchived) = ""

            ' An empty result means the sale is not part of a combined order. Otherwise the
            ' order's email address replaces the record's own Email, and the stored order id lets
            ' the email and invoice commands treat the row as an order.
            displayvalues(ColDefs.cOrderId) = cOrders.CheckTransactionIsInAnOrder(displayvalues(ColDefs.cItemId), displayvalues(ColDefs.cTransactionId))
            If displayvalues(ColDefs.cOrderId) <> "" Then
                displayvalues(ColDefs.cEmail) = cOrders.GetEmailAddressForOrder(displayvalues(ColDefs.cOrderId))
            Else
                displayvalues(ColDefs.cEmail) = DisplayString(RS.Fields("Email").Value)
            End If

            R = New XPTable.Models.Row(displayvalues)
            RowFound = False
            'CHECK IF ROW ALREADY IN DISPLAY.  IF SO REPLACEMENT FIELDS WITH NEW VALUES
            For row = 0 To .RowCount - 1
                If (TableModel1.Item(row, ColDefs.cItemId).Text = displayvalues(ColDefs.cItemId)) And _
                (TableModel1.Item(row, ColDefs.cTransactionId).Text = displayvalues(ColDefs.cTransactionId)) Then
                    RowFound = True
                    Exit For
                End If
            Next
            ' With no match, the loop leaves row at RowCount, so row is reset to the index of the
            ' newly appended row before the cells are written.
            If RowFound = False Then
                TableModel1.Rows.Add(R)
                row = TableModel1.Rows.Count - 1
            End If
            ' Writes every column's text, so an existing row is refreshed with the record's
            ' current values as well.
            For i = 0 To .ColumnCount - 1
                TableModel1.Item(row, i).Text = displayvalues(i)
            Next
            ' Only CheckoutComplete counts as set (Tag 1). A buyer's request for a total shows its
            ' own icon but keeps Tag 0, so clicking that cell marks checkout complete.
            Value = DisplayString(RS.Fields("CheckOutStatus").Value)
            If Value = CheckoutStatusCodeType.CheckoutComplete.ToString Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconCheckoutBlue
                TableModel1.Item(row, ColDefs.cImgCheckoutStatus).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgCheckoutStatus).Tag = 1
            ElseIf DisplayString(RS.Fields("CheckoutStatus").Value) = CheckoutStatusCodeType.BuyerRequestsTotal.ToString Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconCheckoutReqTotal
                TableModel1.Item(row, ColDefs.cImgCheckoutStatus).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgCheckoutStatus).Tag = 0
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconCheckoutGrey
                TableModel1.Item(row, ColDefs.cImgCheckoutStatus).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgCheckoutStatus).Tag = 0
            End If
            ' Paid is set only when PaidTimeSpecified is true. A payment-in-process status shows a
            ' waiting icon but keeps Tag 0, like the unpaid grey icon.
            If RS.Fields("Winners.PaidTimeSpecified").Value Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconPaidBlue
                TableModel1.Item(row, ColDefs.cImgPaidStatus).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgPaidStatus).Tag = 1
            ElseIf DisplayString(RS.Fields("PaymentStatus").Value) = "PayPalPaymentInProcess" Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconPaidWaiting
                TableModel1.Item(row, ColDefs.cImgPaidStatus).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgPaidStatus).Tag = 0
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconPaidGrey
                TableModel1.Item(row, ColDefs.cImgPaidStatus).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgPaidStatus).Tag = 0
            End If
            ' Shipped, feedback left, feedback received, printed and archived each map a boolean
            ' field straight to a coloured icon with Tag 1, or a grey or plain icon with Tag 0.
            If RS.Fields("Shipped").Value Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconShipBlue
                TableModel1.Item(row, ColDefs.cImgShipped).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgShipped).Tag = 1
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconShipGrey
                TableModel1.Item(row, ColDefs.cImgShipped).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgShipped).Tag = 0
            End If
            If RS.Fields("FeedbackLeft").Value Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconFdbkBlue
                TableModel1.Item(row, ColDefs.cImgFeedbackLeft).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgFeedbackLeft).Tag = 1
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconFdbkGrey
                TableModel1.Item(row, ColDefs.cImgFeedbackLeft).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgFeedbackLeft).Tag = 0
            End If
            If RS.Fields("FeedbackReceived").Value Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconFdbkNtrBlue
                TableModel1.Item(row, ColDefs.cImgFeedbackReceived).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgFeedbackReceived).Tag = 1
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconFdbkNtrGrey
                TableModel1.Item(row, ColDefs.cImgFeedbackReceived).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgFeedbackReceived).Tag = 0
            End If
            If RS.Fields("Printed").Value Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconPrintedBlue
                TableModel1.Item(row, ColDefs.cImgPrinted).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgPrinted).Tag = 1
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconPrintedGrey
                TableModel1.Item(row, ColDefs.cImgPrinted).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgPrinted).Tag = 0
            End If
            If RS.Fields("Archived").Value Then
                PrintedIconFile = Application.StartupPath & "/images/" & IconArchivedRed
                TableModel1.Item(row, ColDefs.cImgArchived).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgArchived).Tag = 1
            Else
                PrintedIconFile = Application.StartupPath & "/images/" & IconArchived
                TableModel1.Item(row, ColDefs.cImgArchived).Image = GetIcon(PrintedIconFile)
                TableModel1.Item(row, ColDefs.cImgArchived).Tag = 0
            End If


            row = row + 1
            ' Pairs with BeginUpdate above, so the grid repaints once for each record.
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' Feeds every remaining record to UpdateRow and closes the recordset, so Bind must assign a
    ''' fresh one before each call. Rows missing from the new recordset stay in the grid unless Bind
    ''' or the period handler cleared it first.
    ''' </summary>
    Private Sub RedoTable()

        While Not RS.EOF
            UpdateRow(RS)
            RS.MoveNext()
        End While
        RS.Close()

    End Sub


    ''' <summary>
    ''' Toggles the status icon in the clicked cell and writes the change to Winners. For checkout,
    ''' paid and shipped it also updates the marketplace, then rebinds.
    ''' </summary>
    Private Sub XPable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles XPTable.Click
        Dim row, Col, CurrentPosition As Integer
        Dim CompleteSale As CompleteSale
        Dim StatusType As CompleteSale.UpdateStatusType
        Dim IconFile, strIconFile As String
        Dim Null As Object
        Dim blnCheckoutStatus, blnChecked As Boolean
        Dim strSql As String
        Dim CheckoutStatus As CompleteStatusCodeType
        Dim rcs As ReviseCheckoutStatus
        Dim PaymentMethod As BuyerPaymentMethodCodeType

        'HANDLE THE CLICK ON FIELD IF NOT FIELD BEING INTERESTED IN THEN EXIT SUB
        CurrentPosition = Me.XPTable.FocusedCell.Row
        ' The click is applied to the focused cell, taking its row and column.
        Col = Me.XPTable.FocusedCell.Column
        ' Only columns 10 to 17 pass. Among them, the feedback columns 13 and 14 and TransactionId
        ' 15 match no branch below, so clicking one of them changes nothing locally but still ends
        ' in Bind.
        If Col < ColDefs.cImgCheckoutStatus Or Col > ColDefs.cImgArchived Then Exit Sub

        ' Created here because both the shipped branch and the final server step send through it.
        CompleteSale = New CompleteSale
        Me.XPTable.BeginUpdate()
        'UPDATE DISPLAY WITH NEW STATUS ICON

        If Col = ColDefs.cImgCheckoutStatus Then
            ' Checkout branch. It flips the checkout Tag, writes the new status to Winners, and
            ' sends it to the marketplace through ReviseCheckoutStatus with payment method MOCC.
            rcs = New ReviseCheckoutStatus
            PaymentMethod = BuyerPaymentMethodCodeType.MOCC
            ' CBool of Tag 1 is True, so the toggle turns it to False. A Tag of 0 becomes True;
            ' for example, a grey icon sets Complete and turns blue.
            blnCheckoutStatus = Not CBool(TableModel1.Rows(CurrentPosition).Cells(Col).Tag)
            If blnCheckoutStatus Then
                CheckoutStatus = CompleteStatusCodeType.Complete
                IconFile = Application.StartupPath & "/images/" & IconCheckoutBlue
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 1
            Else
                CheckoutStatus = CompleteStatusCodeType.Incomplete
                IconFile = Application.StartupPath & "/images/" & IconCheckoutGrey
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 0
            End If
            ' Winners stores the CheckoutStatusCodeType name, CheckoutComplete or
            ' CheckoutIncomplete, which is the text UpdateRow compares against. The marketplace
            ' call takes the separate CompleteStatusCodeType value set above.
            cnn.Execute("Update Winners set CheckoutStatus='" & If(blnCheckoutStatus, CheckoutStatusCodeType.CheckoutComplete, CheckoutStatusCodeType.CheckoutIncomplete).ToString & "' where listingid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(15).Text) & "'", Null, -1)
            rcs.Context = cContext.Context
            rcs.ReviseCheckoutStatus(TableModel1.Rows(CurrentPosition).Cells(2).Text, TableModel1.Rows(CurrentPosition).Cells(15).Text, CheckoutStatus, PaymentMethod)
            ' The sale keeps its paid and shipped marks.
            StatusType.Paid = TableModel1.Rows(CurrentPosition).Cells(ColDefs.cImgPaidStatus).Tag
            StatusType.Shipped = TableModel1.Rows(CurrentPosition).Cells(ColDefs.cImgShipped).Tag
        End If

        ' Paid branch. Only the icon and Tag change here. The Winners payment fields and the
        ' marketplace call follow after EndUpdate.
        If Col = ColDefs.cImgPaidStatus Then
            StatusType.Paid = Not CBool(TableModel1.Rows(CurrentPosition).Cells(Col).Tag)
            If StatusType.Paid Then
                IconFile = Application.StartupPath & "/images/" & IconPaidBlue
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 1
            Else
                IconFile = Application.StartupPath & "/images/" & IconPaidGrey
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 0
            End If
            ' Col + 1 is cImgShipped, which works only while the shipped column follows paid in
            ' ColDefs.
            StatusType.Shipped = TableModel1.Rows(CurrentPosition).Cells(Col + 1).Tag
        End If

        ' Shipped branch. Col - 1 reads the paid Tag, which relies on the same adjacency in
        ' ColDefs.
        If Col = ColDefs.cImgShipped Then
            StatusType.Paid = TableModel1.Rows(CurrentPosition).Cells(Col - 1).Tag
            StatusType.Shipped = Not CBool(TableModel1.Rows(CurrentPosition).Cells(Col).Tag)
            If StatusType.Shipped Then
                IconFile = Application.StartupPath & "/images/" & IconShipBlue
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 1
            Else
                IconFile = Application.StartupPath & "/images/" & IconShipGrey
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 0
            End If
            ' Printed and archived toggles change only the local Winners row; the shipped toggle
            ' is also sent to the marketplace, with the paid mark unchanged.
            strSql = "update Winners set Shipped=" & StatusType.Shipped.ToString & " where UserID=" & CurrentUserID.ToString & " and " & _
            "listingid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(15).Text) & "'"
            ' StatusType.Shipped.ToString places True or False unquoted in the SQL, the same form
            ' used by the printed and archived updates.
            cnn.Execute(strSql, Null, -1)
            CompleteSale.Context = cContext.Context
            CompleteSale.CompleteSale(TableModel1.Rows(CurrentPosition).Cells(2).Text, TableModel1.Rows(CurrentPosition).Cells(15).Text, StatusType)
        End If

        ' Printed branch. It flips the Tag and writes only Winners.Printed for the current user's
        ' row.
        If Col = ColDefs.cImgPrinted Then
            blnChecked = Not CBool(TableModel1.Rows(CurrentPosition).Cells(Col).Tag)
            If blnChecked Then
                IconFile = Application.StartupPath & "/images/" & IconPrintedBlue
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 1
            Else
                IconFile = Application.StartupPath & "/images/" & IconPrintedGrey
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 0
            End If
            strSql = "update Winners set Printed=" & blnChecked.ToString & " where UserID=" & CurrentUserID.ToString & " and " & _
            "listingid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(15).Text) & "'"
            cnn.Execute(strSql, Null, -1)
        End If

        ' Archived branch. A red icon with Tag 1 means archived; the plain icon with Tag 0 means
        ' not archived.
        If Col = ColDefs.cImgArchived Then
            blnChecked = Not CBool(TableModel1.Rows(CurrentPosition).Cells(Col).Tag)
            If blnChecked Then
                IconFile = Application.StartupPath & "/images/" & IconArchivedRed
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 1
            Else
                IconFile = Application.StartupPath & "/images/" & IconArchived
                TableModel1.Item(CurrentPosition, Col).Image = New System.Drawing.Bitmap(IconFile)
                TableModel1.Item(CurrentPosition, Col).Tag = 0
            End If
            strSql = "update Winners set Archived=" & blnChecked.ToString & " where UserID=" & CurrentUserID.ToString & " and " & _
            "listingid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(15).Text) & "'"
            cnn.Execute(strSql, Null, -1)
        End If

        Me.XPTable.EndUpdate()
        'UPDATE SERVER
        If Col = ColDefs.cImgPaidStatus Or Col = ColDefs.cImgCheckoutStatus Then
            If StatusType.Paid Then
                cnn.Execute("Update Winners set PaymentStatus='NoPaymentFailure',PaidTimeSpecified=true, PaidTime='" & Now.ToString & "' where listingid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(15).Text) & "'", Null, -1)
            Else
                cnn.Execute("Update Winners set PaymentStatus='',PaidTimeSpecified=false where listingid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(CurrentPosition).Cells(15).Text) & "'", Null, -1)
            End If

            CompleteSale.Context = cContext.Context
            CompleteSale.CompleteSale(TableModel1.Rows(CurrentPosition).Cells(2).Text, TableModel1.Rows(CurrentPosition).Cells(15).Text, StatusType)
        End If
        ' Runs the view's query again so the rows are refreshed from Winners; rows stay in place
        ' because the view has not changed.
        Bind()
    End Sub

    ''' <summary>
    ''' The order matters. Columns must exist before SelectedIndex is set to 0, because that raises
    ''' SelectedIndexChanged, which clears the grid and calls Bind. The timer is started last with
    ''' 60000 ms, which is one minute.
    ''' </summary>
    Private Sub FormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rdr_header As New GradientHeaderRenderer()
        XPTable.HeaderRenderer = rdr_header

        'PERIOD DROPDOWN

        tscboPeriod.Items.Clear()
        ' The item data is a day count, -30, -60 or -90, with -1 for All Time. Bind passes it
        ' unchanged to cSellingCalls.
        tscboPeriod.Items.Add(New ComboListBox("Last 30 Days", -30))
        tscboPeriod.Items.Add(New ComboListBox("Last 60 Days", -60))
        tscboPeriod.Items.Add(New ComboListBox("Last 90 Days", -90))
        tscboPeriod.Items.Add(New ComboListBox("All Time", -1))

        InitializeTable()

        ' Kept hidden until a label print command shows it.
        LabelSelect1.Visible = False
        tscboPeriod.SelectedIndex = 0

        ''STATUS CONTROL

        CtlProStatusSelling1.Context = cContext.Context
        CtlProStatusSelling1.RefreshStatus()
        tmrUpdate.Interval = 60000
        tmrUpdate.Enabled = True
    End Sub
    ''' <summary>
    ''' Empties the context menu strip and attaches it to the grid. XPTable_MouseDown fills it again
    ''' on each right click.
    ''' </summary>
    Private Sub SetMenu()
        cmsXPTable.Items.Clear()
        XPTable.ContextMenuStrip = cmsXPTable
    End Sub


    ''' <summary>
    ''' Chooses the query and the caption in tsl1 from CurrentSellingEntity, then feeds the rows to
    ''' RedoTable. The period comes from the selected dropdown item, so a selection must exist
    ''' before Bind runs; FormLoad sets it before the first bind.
    ''' </summary>
    Public Sub Bind()
        Dim V As cSellingCalls
        ' Clears the grid's ContextMenu property; the right-click menu used here is the
        ' ContextMenuStrip attached by SetMenu.
        Me.XPTable.ContextMenu = Nothing
        V = New cSellingCalls(tscboPeriod.SelectedItem.itemdata)
        ' Each case sets the view's flags, its caption and its cSellingCalls query.
        Select Case CurrentSellingEntity
            Case cEntities.SellingEntityType.SoldItems
                m_AwaitingCheckout = True
                m_AwaitingPayment = True
                m_PaymentPending = True
                m_AwaitingShipping = True
                m_Shipped = True
                tsl1.Text = "All Sold Items"
                RS = V.GetSoldItems

            Case cEntities.SellingEntityType.AwaitingCheckout
                m_AwaitingCheckout = True
                m_AwaitingPayment = False
                m_PaymentPending = False
                m_AwaitingShipping = False
                m_Shipped = False
                tsl1.Text = "Sold Items Awaiting Checkout"
                RS = V.GetSoldAwaitingCheckout

            Case cEntities.SellingEntityType.AwaitingPayment
                m_AwaitingCheckout = False
                m_AwaitingPayment = True
                m_PaymentPending = False
                m_AwaitingShipping = False
                m_Shipped = False
                RS = V.GetSoldAwaitingPayment
                tsl1.Text = "Sold Items Awaiting Payment"

            Case cEntities.SellingEntityType.AwaitingShipping
                m_AwaitingCheckout = False
                m_AwaitingPayment = False
                m_PaymentPending = False
                m_AwaitingShipping = True
                m_Shipped = False
                RS = V.GetSoldAwaitingShipping
                tsl1.Text = "Sold Items Awaiting Shipping"

            Case cEntities.SellingEntityType.PaymentPending
                m_AwaitingCheckout = False
                m_AwaitingPayment = False
                m_PaymentPending = True
                m_AwaitingShipping = False
                m_Shipped = False
                RS = V.GetSoldPaymentPending
                tsl1.Text = "Sold Items with Payment Pending"
            Case cEntities.SellingEntityType.Shipped
                m_AwaitingCheckout = True
                m_AwaitingPayment = False
                m_PaymentPending = False
                m_AwaitingShipping = False
                m_Shipped = True
                RS = V.GetSoldShipped
                tsl1.Text = "Sold Items already Shipped"
        End Select

        SetMenu()
        ' A different view starts from an empty grid. Rebinding the same view keeps the rows and
        ' lets UpdateRow overwrite them.
        If Not (PreviousEntity = CurrentSellingEntity) Then
            Me.XPTable.TableModel.Rows.Clear()
        End If
        PreviousEntity = CurrentSellingEntity
        ' Consumes and closes the recordset just assigned.
        RedoTable()
    End Sub
    ''' <summary>
    ''' Adds one recipient for each checked row. With an order id, it passes the order id and True;
    ''' otherwise it passes the item id and False. The third argument is True only for orders. The
    ''' same handler serves the context menu and the toolbar button.
    ''' </summary>
    Private Sub tsmiEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim SendEmail As New frmSendEmail
        For i = 0 To Me.XPTable.TableModel.Rows.Count - 1
            If Me.XPTable.TableModel.Item(i, ColDefs.cSelect).Checked Then
                If Me.XPTable.TableModel.Item(i, ColDefs.cOrderId).Text <> "" Then
                    SendEmail.AddRecipient(Me.XPTable.TableModel.Item(i, ColDefs.cEmail).Text, Me.XPTable.TableModel.Item(i, ColDefs.cOrderId).Text, True)
                Else
                    SendEmail.AddRecipient(Me.XPTable.TableModel.Item(i, ColDefs.cEmail).Text, Me.XPTable.TableModel.Item(i, ColDefs.cItemId).Text, False)
                End If
            End If
        Next
        SendEmail.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints one invoice for each checked row: by order id when the row belongs to a combined
    ''' order, otherwise by item and transaction. A combined order with several checked rows is
    ''' printed once for each of those rows.
    ''' </summary>
    Private Sub tsmiPrintInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim Invoice As cInvoicePrint

        For i = 0 To Me.XPTable.TableModel.Rows.Count - 1
            If Me.XPTable.TableModel.Item(i, ColDefs.cSelect).Checked Then
                If Me.XPTable.TableModel.Item(i, ColDefs.cOrderId).Text <> "" Then
                    Invoice = New cInvoicePrint(Me.XPTable.TableModel.Item(i, ColDefs.cOrderId).Text)
                Else
                    Invoice = New cInvoicePrint(Me.XPTable.TableModel.Item(i, ColDefs.cItemId).Text, Me.XPTable.TableModel.Item(i, ColDefs.cTransactionId).Text)
                End If
                Invoice.PrintInvoice(1, False)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows the label picker laid out as 2 by 4, which is 8 labels per sheet. Printing starts only
    ''' when LabelSelect1 raises Finished.
    ''' </summary>
    Private Sub tsmiPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        LabelSelect1.Visible = True
        LabelSelect1.xlabels = 2
        LabelSelect1.ylabels = 4
        LabelSelect1.InitialiseLabels(0)
    End Sub
    ''' <summary>
    ''' Checks every row first, so both the labels and the later dispatch prompt cover the whole
    ''' grid.
    ''' </summary>
    Private Sub tsmiPrintAll_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To Me.XPTable.TableModel.Rows.Count - 1
            Me.XPTable.TableModel.Item(i, ColDefs.cSelect).Checked = True
        Next
        LabelSelect1.Visible = True
        LabelSelect1.xlabels = 2
        LabelSelect1.ylabels = 4
        LabelSelect1.InitialiseLabels(0)
    End Sub

    ''' <summary>
    ''' A negative label number means no start position was chosen, and nothing is printed.
    ''' </summary>
    Private Sub LabelSelect1_Finished(ByVal labelnumber As Integer) Handles LabelSelect1.Finished
        If labelnumber > -1 Then
            printlabel(labelnumber)
        End If
    End Sub


    ''' <summary>
    ''' Collects one address record for each checked row whose buyer and sale are found, marks those
    ''' rows printed in Winners and in the grid, and prints the labels from the chosen start
    ''' position. It then offers to mark all checked rows as shipped, both at the marketplace and in
    ''' Winners, and rebinds.
    ''' </summary>
    Private Sub printlabel(ByVal labelstart As Integer)
        'Here we go ... print them labels . ... Now not as easy as you would have expected.

        Dim t, n As Integer
        Dim lines() As LabelPrintType
        Dim label As LabelPrint
        Dim strSQL As String
        Dim ResponseMsg As System.Windows.Forms.DialogResult
        Dim PrintedIconFile As String
        Dim Null As Object
        Dim rs As New ADODB.Recordset

        ' One static recordset on the shared connection is reopened for each checked row and
        ' closed after each lookup.
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        For t = 0 To Me.TableModel1.Rows.Count - 1
            If Me.TableModel1.Rows(t).Cells(ColDefs.cSelect).Checked = True Then
                ' Looks up the buyer's address by the buyer id in cell 5, together with the sale's
                ' listing and transaction ids from cells 2 and 15.
                strSQL = "Select * from ebayusers,Winners where ebayusers.ebayuserid='" & SqlText(TableModel1.Rows(t).Cells(5).Text) & "' and winners.listingid='" & SqlText(TableModel1.Rows(t).Cells(2).Text) & "' and winners.transactionid='" & SqlText(TableModel1.Rows(t).Cells(15).Text) & "'"
                rs.Open(strSQL)
                If Not rs.EOF Then
                    ' n counts only rows whose lookup returns a record, so the labels have no gaps.
                    n = n + 1
                    ReDim Preserve lines(n)
                    ' Address fields come from the joined record, while the title, buyer id and
                    ' item id are taken from the grid cells.
                    lines(n - 1).Address1 = rs.Fields("Street").Value
                    lines(n - 1).Address2 = rs.Fields("Street1").Value
                    lines(n - 1).Address3 = rs.Fields("Street2").Value
                    lines(n - 1).City = rs.Fields("CityName").Value
                    lines(n - 1).County = rs.Fields("StateOrProvince").Value
                    lines(n - 1).CountryCode = rs.Fields("Country").Value
                    lines(n - 1).Country = rs.Fields("CountryName").Value
                    lines(n - 1).Postcode = rs.Fields("PostalCode").Value
                    lines(n - 1).Name = rs.Fields("Name").Value
                    lines(n - 1).ItemTitle = Me.TableModel1.Rows(t).Cells(3).Text
                    lines(n - 1).eBayUser = Me.TableModel1.Rows(t).Cells(5).Text
                    lines(n - 1).ItemID = Me.TableModel1.Rows(t).Cells(2).Text
                    lines(n - 1).ShippingService = DisplayString(rs.Fields("ShippingType").Value)
                    ' The Printed flag and its icon are set while the addresses are gathered,
                    ' before PrintLabel runs.
                    strSQL = "update Winners set Printed=true where UserID=" & CurrentUserID.ToString & " and " & _
                    "listingid='" & SqlText(TableModel1.Rows(t).Cells(2).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(t).Cells(15).Text) & "'"
                    cnn.Execute(strSQL, Null, -1)
                    PrintedIconFile = Application.StartupPath & "/images/" & IconPrintedBlue
                    TableModel1.Item(t, ColDefs.cImgPrinted).Image = New System.Drawing.Bitmap(PrintedIconFile)
                    TableModel1.Item(t, ColDefs.cImgPrinted).Tag = 1
                End If
                ' Runs for every checked row, found or not, so the recordset can be opened again
                ' for the next row.
                rs.Close()
            End If
        Next

        ' lines stays Nothing when no checked row matched a record, and the method then ends
        ' without printing and without the dispatch prompt.
        label = New LabelPrint


        'NOW STARTS THE PRINTING.
        'BUT I NEED TO KNOW THAT WE HAVE ADDRESSES TO PRINT FIRST
        If lines Is Nothing Then Exit Sub

        ' Prints the gathered addresses, starting at the position chosen in LabelSelect1.
        label.PrintLabel(lines, labelstart, True)

        ' On Yes, every checked row is sent as paid and shipped, including rows whose address
        ' lookup found no record.
        ResponseMsg = MsgBox2.MsgBoxA("Do you wish to mark all selected items as dispatched?", MessageBoxButtons.YesNo, "Mark as Dispatched?")
        If ResponseMsg = System.Windows.Forms.DialogResult.Yes Then
            ' An exception from any call ends the loop, so later rows are neither sent nor marked.
            ' The Catch closes the progress window, tells the user, and Bind is skipped.
            Dim ShowProgress As frmProgress = Nothing
            Try
                ' ret starts True and is combined with each result using And, which evaluates both
                ' sides, so every checked row is still sent after a failure. For results True,
                ' False and True, ret ends False and the warning appears. Winners is set to
                ' shipped for each sent row whatever its result.
                Dim ret As Boolean = True
                Dim CompleteSale As New CompleteSale
                CompleteSale.Context = cContext.Context
                Dim StatusType As CompleteSale.UpdateStatusType
                ShowProgress = New frmProgress
                ' Both marks are sent as set for every row, so dispatching also marks the sale
                ' paid.
                StatusType.Paid = True
                StatusType.Shipped = True
                ShowProgress.MainText = "Communicating with eBay" & vbLf & vbLf & "Updating Shipped Status"
                ShowProgress.TitleText = "Complete Sale"
                ' TopMost keeps the progress window above the form while the loop runs.
                ShowProgress.TopMost = True
                ShowThreadForm(ShowProgress)
                For t = 0 To Me.TableModel1.Rows.Count - 1
                    If Me.TableModel1.Rows(t).Cells(ColDefs.cSelect).Checked = True Then
                        ret = CompleteSale.CompleteSale(TableModel1.Rows(t).Cells(ColDefs.cItemId).Text, TableModel1.Rows(t).Cells(ColDefs.cTransactionId).Text, StatusType) And ret
                        'UPDATE SHIPPED BIT IN WINNERS TABLE
                        'BE AWARE THAT USER ID MAY CHANGE IF MULTIPLE LOGIN.
                        strSQL = "update Winners set Shipped=true where UserID=" & CurrentUserID.ToString & " and " & _
                        "listingid='" & SqlText(TableModel1.Rows(t).Cells(ColDefs.cItemId).Text) & "' and transactionid='" & SqlText(TableModel1.Rows(t).Cells(ColDefs.cTransactionId).Text) & "'"
                        cnn.Execute(strSQL, Null, -1)
                    End If
                Next
                ' ShowProgress is set to Nothing before Bind, so if Bind throws, the Catch does
                ' not close a window that was already disposed.
                ShowProgress.CloseProgress()
                ShowProgress.Dispose()
                ShowProgress = Nothing
                If Not ret Then MsgBox2.MsgBoxA("Some selected items may not have been marked as dispatched.", MessageBoxButtons.OK, "Mark as Dispatched?")
                Bind()
            Catch ex As Exception
                If ShowProgress IsNot Nothing Then
                    ShowProgress.CloseProgress()
                    ShowProgress.Dispose()
                End If
                MsgBox2.MsgBoxA("Some selected items may not have been marked as dispatched." & vbLf & ex.Message, MessageBoxButtons.OK, "Mark as Dispatched?")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Clears all rows before binding, because UpdateRow only adds or updates rows, and rows from
    ''' the old period would otherwise remain.
    ''' </summary>
    Private Sub tscboPeriod_SelectedItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tscboPeriod.SelectedIndexChanged
        Me.XPTable.TableModel.Rows.Clear()
        Bind()
    End Sub

    ''' <summary>
    ''' The right-click menu appears only in the Awaiting Shipping and All Sold views. It is rebuilt
    ''' on every click, and the commands that act on a selection are added only when at least one
    ''' row is checked.
    ''' </summary>
    Private Sub XPTable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles XPTable.MouseDown

        'Handle the right click first.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If (CurrentSellingEntity = cEntities.SellingEntityType.AwaitingShipping) Or (CurrentSellingEntity = cEntities.SellingEntityType.SoldItems) Then

                cmsXPTable.Items.Clear()
                cmsXPTable.Items.Add("Print Labels All Items", Nothing, AddressOf tsmiPrintAll_Click)
                If GetNumSelected() > 0 Then
                    cmsXPTable.Items.Add("Print Labels Selected Items", Nothing, AddressOf tsmiPrint_Click)
                    cmsXPTable.Items.Add(New ToolStripSeparator)
                    cmsXPTable.Items.Add("Print Invoices Selected Items", Nothing, AddressOf tsmiPrintInvoice_Click)
                    cmsXPTable.Items.Add(New ToolStripSeparator)
                    cmsXPTable.Items.Add("Email Selected Items", Nothing, AddressOf tsmiEmail_Click)
                End If
                cmsXPTable.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Counts the rows whose select checkbox is checked; an empty grid gives 0.
    ''' </summary>
    Private Function GetNumSelected() As Integer
        Dim i As Integer
        Dim counter As Integer = 0
        For i = 0 To Me.XPTable.TableModel.Rows.Count - 1
            If Me.XPTable.TableModel.Item(i, ColDefs.cSelect).Checked Then
                counter = counter + 1
            End If
        Next
        Return counter
    End Function

    ''' <summary>
    ''' Does nothing while a user change is in progress; otherwise it passes the clicked button to
    ''' cSellingStatus.GetSelling.
    ''' </summary>
    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        If ChangeUserInProgress Then Exit Sub
        Dim ToolstripIcon As New cSellingStatus
        ToolstripIcon.Context = cContext.Context
        ToolstripIcon.GetSelling(sender)
    End Sub

    ''' <summary>
    ''' During a user change, the timer turns itself off and skips the refresh.
    ''' </summary>
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        If ChangeUserInProgress Then
            tmrUpdate.Enabled = False
            Exit Sub
        End If
        CtlProStatusSelling1.Context = cContext.Context
        CtlProStatusSelling1.RefreshStatus()
        ' Rebinds only when no row is checked, so a refresh does not run while the user is picking
        ' rows.
        If GetNumSelected() = 0 Then Bind()
    End Sub

    ''' <summary>
    ''' The toolbar buttons call the same handlers as the context menu entries.
    ''' </summary>
    Private Sub tsbPrintLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintLabels.Click
        Me.tsmiPrint_Click(sender, e)
    End Sub

    Private Sub tsbPrintInvoices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintInvoices.Click
        Me.tsmiPrintInvoice_Click(sender, e)
    End Sub

    Private Sub tsbEmailSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEmailSelected.Click
        Me.tsmiEmail_Click(sender, e)
    End Sub
End Class
