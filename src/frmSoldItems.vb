' Shows a seller's sold items in an XPTable grid, loaded from a local ADODB recordset, and lets
' the user change each sale's checkout, paid, shipped, printed and archived state by clicking its
' status icon. RedoTable walks the recordset from cSellingCalls.GetSoldItems and hands each record
' to UpdateRow, which filters it by the three check boxes and then adds or overwrites its grid
' row, keyed by item ID and transaction ID. Each click writes the new state to the Winners table,
' sends paid, shipped and checkout changes to eBay through CompleteSale or ReviseCheckoutStatus,
' and then reloads. A one-second timer redraws once after the background GetSold work ends, and
' label printing goes from the LabelSelect1 picker to printlabel.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

Public Class frmSoldItems
    ''' <summary>
    ''' Set by the caller before any eBay update runs; the form copies it into CompleteSale,
    ''' ReviseCheckoutStatus and cProThreads and never builds one itself.
    ''' </summary>
    Public context As ApiContext
    ''' <summary>
    ''' Column indexes of the grid, in the exact order InitializeTable adds the columns and
    ''' UpdateRow fills RowData, so cSelect is 0 and cEmail is 18; reordering any one of the three
    ''' without the others puts data under the wrong header.
    ''' </summary>
    Private Enum ColDefs
        cSelect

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
    End Enum
    Private GST As New GetSellerTransactions
    Private SellerTrans() As GetSellerTransactions.SellerTransactionType
    ''' <summary>
    ''' Recordset that RedoTable walks and closes; UpdateRow takes its own parameter of the same
    ''' name and reads that instead.
    ''' </summary>
    Private RS As ADODB.Recordset

    Private DaysOld = 30


    ''' <summary>
    ''' Set while the background sold-items fetch is running, so the timer knows to redraw once
    ''' after it stops.
    ''' </summary>
    Private GettingNewData As Boolean


    ''' <summary>
    ''' Applies the shared skin, sets up the grid, starts the poll timer and fills the grid,
    ''' clearing it first.
    ''' </summary>
    Private Sub frmSoldItems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cSkinForm.SkinForm(Me)
        Dim xpRenderer As New XPTable.Renderers.XPHeaderRenderer
        Dim gradientRenderer As New XPTable.Renderers.GradientHeaderRenderer
        Dim flatRenderer As New XPTable.Renderers.FlatHeaderRenderer

        ' Only the gradient renderer is put on the header; the other two renderers are created but
        ' not assigned.
        XPTable.HeaderRenderer = gradientRenderer

        ' The tick is in milliseconds, so the timer checks the background fetch once per second.
        Timer1.Interval = 1000
        Timer1.Enabled = True

        ' The columns must exist before RedoTable runs, because UpdateRow reads and writes cells
        ' by ColDefs index.
        InitializeTable()
        RedoTable(True)
    End Sub
    ''' <summary>
    ''' Builds the 19 grid columns between BeginInit and EndInit so the grid lays out once; only the
    ''' first column holds a check box, and it marks rows for label printing and dispatch.
    ''' </summary>
    Private Sub InitializeTable()
        XPTable.BeginInit()

        ' The three Boolean arguments give the header text, the width in pixels and whether the
        ' column is visible, so ItemId, TransactionId and Email are hidden yet still hold the keys
        ' and data that the handlers read.
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.CheckBoxColumn("P", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("Status", 20, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("ItemId", 20, False))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Title", 225, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("SaleDate", 75, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Buyer", 100, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("#", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Price", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Inc. Ship", 50, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("PaidDate", 75, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))

        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("TransactionId", 20, False))

        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))
        XPTable.ColumnModel.Columns.Add(New XPTable.Models.ImageColumn("", 20, True))

        XPTable.ColumnModel.Columns.Add(New XPTable.Models.TextColumn("Email", 20, False))

        TableModel1.Table.BackColor = Color.Azure
        TableModel1.Table.AlternatingRowColor = Color.LightCyan
        TableModel1.Table.ForeColor = Color.Black
        TableModel1.RowHeight = 25

        ' Cell editing begins only on the grid's custom key action rather than its default start
        ' action.
        XPTable.EditStartAction = Global.XPTable.Editors.EditStartAction.CustomKey
        XPTable.EndInit()

    End Sub
    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal; for example a
    ''' buyer ID O'Neil becomes O''Neil and the literal stays closed.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Takes the record at the recordset's current position and either adds a grid row or
    ''' overwrites the row with the same item ID and transaction ID. Each status icon cell gets Tag
    ''' 1 when the state is set and 0 when it is not, and XPable_Click toggles those tags. A record
    ''' that is shipped, unpaid or archived is skipped unless its matching check box is ticked, and
    ''' records that pass no filter are not drawn at all.
    ''' </summary>
    Private Sub UpdateRow(ByVal RS As ADODB.Recordset)
        ' this sub adds a row to the XPTable
        '
        '
        Dim i As String

        ' updates the table row if it exists
        ' the table is indexed by itemid and transactionid
        ' if itemid + transactionid exist in table then update that row
        ' else add row

        If (RS.Fields("Shipped").Value And chkShowShipped.Checked) Or (Not RS.Fields("Shipped").Value) Then
            ' Each nested test lets a record through when its flag is false, or when the flag is
            ' true and its check box is ticked; for example an archived record shows only while
            ' chkRemoved is checked.
            If (RS.Fields("Unpaid").Value And chkShowUnpaid.Checked) Or (Not RS.Fields("Unpaid").Value) Then
                If (RS.Fields("Archived").Value And chkRemoved.Checked) Or (Not RS.Fields("Archived").Value) Then


                    ' BeginUpdate and EndUpdate wrap only this one row, so the grid repaints once
                    ' per record.
                    XPTable.BeginUpdate()

                    Dim inlist As Boolean
                    Dim i2 As Integer
                    Dim RowIndex As Integer
                    Dim ViewItemCol As XPTable.Models.Row
                    ' Nineteen strings, indexes 0 to 18, one for each ColDefs column; icon and
                    ' check box columns stay empty here and get their images after the row is
                    ' placed.
                    Dim RowData(18) As String
                    RowData(0) = ""
                    RowData(1) = ""
                    RowData(2) = RS.Fields("Listings.ListingID").Value
                    RowData(3) = RS.Fields("Title").Value
                    ' A null creation date gives an empty sale date cell instead of a formatted
                    ' value.
                    If RS.Fields("CreatedDate").Value IsNot DBNull.Value Then
                        RowData(4) = Format(RS.Fields("CreatedDate").Value, "d-MMM")
                    Else
                        RowData(4) = ""
                    End If
                    RowData(5) = RS.Fields("BuyerUserID").Value
                    RowData(6) = RS.Fields("Winners.Quantity").Value
                    ' Puts the currency prefix before the amount with two decimals; a final price
                    ' of 12.5 shows as the prefix followed by 12.50, and the next column uses the
                    ' shipping price the same way.
                    RowData(7) = mSiteInfo.CurrencyString(RS.Fields("Winners.CurrencyId").Value) & Format(RS.Fields("FinalPrice").Value, "0.00")
                    RowData(8) = mSiteInfo.CurrencyString(RS.Fields("winners.CurrencyId").Value) & Format(RS.Fields("ShippingPrice").Value, "0.00")
                    ' The paid date is shown only when the paid time is flagged as specified,
                    ' whatever PaidTime holds.
                    If RS.Fields("Winners.PaidTimeSpecified").Value Then
                        RowData(9) = Format(RS.Fields("Winners.PaidTime").Value, "d-MMM")
                    Else
                        RowData(9) = ""
                    End If
                    RowData(10) = ""
                    RowData(11) = ""
                    RowData(12) = ""
                    RowData(13) = ""
                    RowData(14) = ""
                    RowData(15) = RS.Fields("TransactionID").Value
                    RowData(16) = ""
                    RowData(17) = ""
                    ' If the Email field cannot be read from this recordset, the hidden email cell
                    ' is left empty.
                    Try
                        RowData(18) = RS.Fields("Email").Value
                    Catch ex As Exception
                        RowData(18) = ""
                    End Try
                    ViewItemCol = New XPTable.Models.Row(RowData)

                    ' is this an existing row ?
                    ' native FindRow does not seem to work as documented
                    inlist = False
                    ' Compares each row's item ID and transaction ID text with the new row; when
                    ' both match, the loop exits with i2 at that row.
                    For i2 = 0 To XPTable.RowCount - 1 Step 1
                        If TableModel1(i2, ColDefs.cItemId).Text = RowData(ColDefs.cItemId) And _
                        TableModel1(i2, ColDefs.cTransactionId).Text = RowData(ColDefs.cTransactionId) Then
                            inlist = True
                            Exit For
                        End If
                    Next

                    ' New rows go on the end, so RowIndex is the last index; a matching row is
                    ' removed and the new row put back at the same index, which keeps the grid
                    ' order stable across reloads.
                    If inlist = False Then

                        TableModel1.Rows.Add(ViewItemCol)          ' add row
                        RowIndex = (TableModel1.Rows.Count - 1)
                    Else
                        ' overwrite existing
                        RowIndex = i2                               ' <-- i2 at exit of above loop
                        ' Replacing rather than editing the row drops the old tags and images, so
                        ' every status cell is set again below.
                        TableModel1.Rows.RemoveAt(i2)               ' remove row
                        TableModel1.Rows.Insert(i2, ViewItemCol)
                    End If


                    ' Stored checkout status text is compared with the SDK enum names;
                    ' CheckoutComplete gives a blue icon and tag 1, and every other value gives
                    ' tag 0.
                    If RS.Fields("CheckOutStatus").Value = CheckoutStatusCodeType.CheckoutComplete.ToString Then

                        i = Application.StartupPath & "\images\" & IconCheckoutBlue
                        TableModel1(RowIndex, ColDefs.cImgCheckoutStatus).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgCheckoutStatus).Tag = 1

                    ElseIf RS.Fields("CheckoutStatus").Value = CheckoutStatusCodeType.BuyerRequestsTotal.ToString Then

                        i = Application.StartupPath & "\images\" & IconCheckoutReqTotal
                        TableModel1(RowIndex, ColDefs.cImgCheckoutStatus).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgCheckoutStatus).Tag = 0
                    Else
                        i = Application.StartupPath & "\images\" & IconCheckoutGrey
                        TableModel1(RowIndex, ColDefs.cImgCheckoutStatus).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgCheckoutStatus).Tag = 0
                    End If


                    ' A specified paid time wins over the payment status; only an unpaid record
                    ' looks at whether a PayPal payment is in process to choose the waiting icon.
                    If RS.Fields("Winners.PaidTimeSpecified").Value Then
                        i = Application.StartupPath & "\images\" & IconPaidBlue
                        TableModel1(RowIndex, ColDefs.cImgPaidStatus).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgPaidStatus).Tag = 1
                    Else
                        If RS.Fields("PaymentStatus").Value = PaymentStatusCodeType.PayPalPaymentInProcess.ToString Then
                            i = Application.StartupPath & "\images\" & IconPaidWaiting
                            TableModel1(RowIndex, ColDefs.cImgPaidStatus).Image = GetIcon(i)
                            TableModel1(RowIndex, ColDefs.cImgPaidStatus).Tag = 0
                        Else
                            i = Application.StartupPath & "\images\" & IconPaidGrey
                            TableModel1(RowIndex, ColDefs.cImgPaidStatus).Image = GetIcon(i)
                            TableModel1(RowIndex, ColDefs.cImgPaidStatus).Tag = 0
                        End If
                    End If
                    ' Shipped, feedback left, feedback received, printed and archived each map
                    ' their Boolean field to a blue or red icon with tag 1, or a grey or plain
                    ' icon with tag 0.
                    If RS.Fields("Shipped").Value Then
                        i = Application.StartupPath & "\images\" & IconShipBlue
                        TableModel1(RowIndex, ColDefs.cImgShipped).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgShipped).Tag = 1
                    Else
                        i = Application.StartupPath & "\images\" & IconShipGrey
                        TableModel1(RowIndex, ColDefs.cImgShipped).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgShipped).Tag = 0
                    End If

                    If RS.Fields("FeedbackLeft").Value Then
                        i = Application.StartupPath & "\images\" & IconFdbkBlue
                        TableModel1(RowIndex, ColDefs.cImgFeedbackLeft).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgFeedbackLeft).Tag = 1
                    Else
                        i = Application.StartupPath & "\images\" & IconFdbkGrey
                        TableModel1(RowIndex, ColDefs.cImgFeedbackLeft).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgFeedbackLeft).Tag = 0
                    End If

                    If RS.Fields("FeedbackReceived").Value Then
                        i = Application.StartupPath & "\images\" & IconFdbkNtrBlue
                        TableModel1(RowIndex, ColDefs.cImgFeedbackReceived).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgFeedbackReceived).Tag = 1
                    Else
                        i = Application.StartupPath & "\images\" & IconFdbkNtrGrey
                        TableModel1(RowIndex, ColDefs.cImgFeedbackReceived).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgFeedbackReceived).Tag = 0
                    End If

                    If RS.Fields("Printed").Value Then
                        i = Application.StartupPath & "\images\" & IconPrintedBlue
                        TableModel1(RowIndex, ColDefs.cImgPrinted).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgPrinted).Tag = 1
                    Else
                        i = Application.StartupPath & "\images\" & IconPrintedGrey
                        TableModel1(RowIndex, ColDefs.cImgPrinted).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgPrinted).Tag = 0
                    End If

                    If RS.Fields("Archived").Value Then
                        i = Application.StartupPath & "\images\" & IconArchivedRed
                        TableModel1(RowIndex, ColDefs.cImgArchived).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgArchived).Tag = 1
                    Else
                        i = Application.StartupPath & "\images\" & IconArchived
                        TableModel1(RowIndex, ColDefs.cImgArchived).Image = GetIcon(i)
                        TableModel1(RowIndex, ColDefs.cImgArchived).Tag = 0
                    End If

                    ' Matches the BeginUpdate above so the row repaints after all its icons are
                    ' set.
                    XPTable.EndUpdate()

                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reloads every sold-items record and passes each one to UpdateRow. With ClearTable False,
    ''' rows already in the grid are overwritten in place but a row whose record no longer passes
    ''' the filters stays on screen.
    ''' </summary>
    Private Sub RedoTable(ByVal ClearTable As Boolean)


        If ClearTable Then
            XPTable.TableModel.Rows.Clear()
        End If

        ' Builds the selling-calls helper with -31 and asks it for the sold-items recordset.
        Dim cSC As New cSellingCalls(-31)
        RS = cSC.GetSoldItems
        ' Stops at EOF, so an empty recordset leaves the grid as it is, or empty after a clear.
        While (RS.EOF = False)
            UpdateRow(RS)
            RS.MoveNext()
        End While
        RS.Close()

    End Sub


    ''' <summary>
    ''' Shows the label picker as a 2 by 4 sheet; printing starts only when LabelSelect1 raises
    ''' Finished with the chosen start label.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintLabels.Click

        LabelSelect1.Visible = True
        LabelSelect1.xlabels = 2
        LabelSelect1.ylabels = 4
        LabelSelect1.InitialiseLabels(0)

    End Sub


    ''' <summary>
    ''' Builds one address label for each checked row whose buyer is found in the local tables and
    ''' flags it as printed, then prints the labels from labelstart and offers to mark those same
    ''' checked rows as dispatched on eBay and in the database.
    ''' </summary>
    Private Sub printlabel(ByVal labelstart As Integer)

        Dim i As Integer = 0
        Dim count As Integer = 0
        Dim labels() As LabelPrint.LabelPrintType

        ' One static-cursor recordset is opened and closed for each checked row, so it must be
        ' closed before the next Open.
        Dim mRS As New ADODB.Recordset
        Dim qry As String
        Dim tmp As Object

        mRS.ActiveConnection = cnn
        mRS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' for each row picked
        ' get the address of the successful bidder


        For i = 0 To TableModel1.Rows.Count - 1 Step 1

            ' The check box in the first column marks rows for printing; unchecked rows are not
            ' looked up.
            If TableModel1.Rows(i).Cells(ColDefs.cSelect).Checked Then


                ' Joins the buyer's ebayusers record to the matching Winners row by listing ID and
                ' transaction ID to get the address and shipping type.
                qry = "Select * from ebayusers,Winners where " & _
                        "ebayusers.ebayuserid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cBuyer).Text) & "' and " & _
                        "ebayusers.listingid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cItemId).Text) & "' AND " & _
                        "winners.listingid=ebayusers.listingid and " & _
                        "winners.transactionid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cTransactionId).Text) & "'"


                mRS.Open(qry)

                ' A checked row with no matching address adds no label and keeps its printed flag
                ' as it was.
                If mRS.EOF = False Then
                    count = count + 1
                    ' count includes only rows with an address found, so labels(count - 1) keeps
                    ' the labels in table order with no gaps. The spare last slot stays empty, since
                    ' LabelPrint prints up to UBound - 1.
                    ReDim Preserve labels(count)
                    With labels(count - 1)
                        .Address1 = mRS.Fields("Street").Value
                        .Address2 = mRS.Fields("Street1").Value
                        .Address3 = mRS.Fields("Street2").Value
                        .City = mRS.Fields("CityName").Value
                        .County = mRS.Fields("StateOrProvince").Value
                        .CountryCode = mRS.Fields("Country").Value
                        .Country = mRS.Fields("CountryName").Value
                        .Postcode = mRS.Fields("PostalCode").Value
                        .Name = mRS.Fields("Name").Value
                        .ItemTitle = TableModel1.Rows(i).Cells(ColDefs.cTitle).Text
                        .eBayUser = TableModel1.Rows(i).Cells(ColDefs.cBuyer).Text
                        .ItemID = TableModel1.Rows(i).Cells(ColDefs.cItemId).Text
                        .ShippingService = mRS.Fields("ShippingType").Value
                    End With

                    ' The printed flag is set as soon as a label is built for this row, before the
                    ' sheet is actually printed.
                    qry = "update Winners set Printed=true where UserID=" & CurrentUserID.ToString & _
                             " and listingid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cItemId).Text) & _
                             "' and transactionid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cTransactionId).Text) & "'"

                    cnn.Execute(qry, tmp)      ' flag that label was printed

                    ' Updates the printed icon and tag in place so the grid shows the change
                    ' without a reload.
                    Dim i2 As String = Application.StartupPath & "\images\" & IconPrintedBlue
                    TableModel1(i, ColDefs.cImgPrinted).Image = New Bitmap(i2)
                    TableModel1(i, ColDefs.cImgPrinted).Tag = 1
                End If

                mRS.Close()
            End If
        Next


        Dim lp As New LabelPrint
        ' labels stays Nothing when no checked row had an address, so neither printing nor the
        ' dispatch question happens.
        If Not labels Is Nothing Then
            lp.PrintLabel(labels, labelstart, True)


            'ask if dispatched as well
            Dim rs2 As System.Windows.Forms.DialogResult = MsgBox2.MsgBoxA("Do you wish to mark all selected items as dispatched?", MessageBoxButtons.YesNo, "Mark as Dispatched?")

            ' Only a Yes answer marks items as dispatched; any other answer leaves eBay and the
            ' database unchanged.
            If rs2 = System.Windows.Forms.DialogResult.Yes Then
                'we've decided yes, so update all selected items to be sent as posted.
                Dim pfrm As frmProgress = Nothing
                Try
                    Dim cs As New CompleteSale
                    Dim SIR As CompleteSale.UpdateStatusType
                    ' Starts True and is ANDed with each eBay result, so a single failed
                    ' CompleteSale makes it False for the whole batch.
                    Dim PFS As Boolean = True

                    cs.Context = Me.context
                    SIR.Paid = True
                    SIR.Shipped = True

                    pfrm = New frmProgress
                    pfrm.MainText = "Communicating with eBay" & vbLf & vbLf & "Updating Shipped Status"
                    pfrm.TitleText = "Complete Sale"
                    pfrm.TopMost = True
                    ShowThreadForm(pfrm)

                    For i = 0 To TableModel1.Rows.Count - 1 Step 1

                        If TableModel1.Rows(i).Cells(ColDefs.cSelect).Checked Then

                            ' VB And evaluates both sides, so CompleteSale runs for every checked
                            ' row even after an earlier failure; paid and shipped are both sent as
                            ' True.
                            PFS = cs.CompleteSale(TableModel1.Rows(i).Cells(ColDefs.cItemId).Text, TableModel1.Rows(i).Cells(ColDefs.cTransactionId).Text, SIR) And PFS
                            qry = "update Winners set Shipped=true where UserID=" & CurrentUserID.ToString & _
                                    " and listingid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cItemId).Text) & _
                                    "' and transactionid='" & SqlEscape(TableModel1.Rows(i).Cells(ColDefs.cTransactionId).Text) & "'"
                            ' The local Shipped flag is set whether or not the eBay call
                            ' succeeded.
                            cnn.Execute(qry, tmp)
                        End If
                    Next
                    pfrm.CloseProgress()
                    pfrm.Dispose()
                    pfrm = Nothing
                    ' The warning appears once after the progress form is closed, only if some
                    ' CompleteSale call returned False.
                    If Not PFS Then MsgBox2.MsgBoxA("Some selected items may not have been marked as dispatched.", MessageBoxButtons.OK, "Mark as Dispatched?")
                    ' Reloads rows in place so the new shipped icons come from the database.
                    RedoTable(False)
                Catch ex As Exception
                    ' An exception may come before the progress form is created, so it is closed
                    ' only if it exists.
                    If pfrm IsNot Nothing Then
                        pfrm.CloseProgress()
                        pfrm.Dispose()
                    End If
                    MsgBox2.MsgBoxA("Some selected items may not have been marked as dispatched." & vbLf & ex.Message, MessageBoxButtons.OK, "Mark as Dispatched?")
                End Try


            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the clicked status icon in the focused cell, writes the new state to Winners and,
    ''' for checkout, paid and shipped, sends it to eBay, then reloads the rows in place. The new
    ''' state is always the inverse of the cell's current tag.
    ''' </summary>
    Private Sub XPable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles XPTable.Click

        Dim row As Integer

        row = XPTable.FocusedCell.Row
        Dim col As Integer = XPTable.FocusedCell.Column

        ' Only columns 10 to 17 are handled; clicks on feedback or transaction ID cells in that
        ' range match no branch below and just reload the rows.
        If col < ColDefs.cImgCheckoutStatus Or col > ColDefs.cImgArchived Then Exit Sub

        Dim cs As New CompleteSale

        XPTable.BeginUpdate()

        ' Checkout toggles between Complete and Incomplete; the icon and tag change first, then
        ' the database and eBay get the matching value, with MOCC sent as the payment method.
        If col = ColDefs.cImgCheckoutStatus Then

            Dim RCS As New ReviseCheckoutStatus

            Dim PaymentMethod As BuyerPaymentMethodCodeType = BuyerPaymentMethodCodeType.MOCC

            ' A tag of 1 reads as True, so a completed sale becomes incomplete and the other way
            ' round.
            Dim checkoutstatus As Boolean = Not CBool(TableModel1.Rows(row).Cells(col).Tag)
            Dim ecs As CompleteStatusCodeType
            Dim i As String

            ' toggle status
            Dim RS2 As Object
            If checkoutstatus Then
                ecs = CompleteStatusCodeType.Complete

                i = Application.StartupPath & "\images\" & IconCheckoutBlue
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 1
            Else
                ecs = CompleteStatusCodeType.Incomplete
                i = Application.StartupPath & "\images\" & IconCheckoutGrey
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 0
            End If

            ' tell the db
            cnn.Execute("Update Winners set CheckoutStatus='" & If(checkoutstatus, CheckoutStatusCodeType.CheckoutComplete, CheckoutStatusCodeType.CheckoutIncomplete).ToString & "' where " & _
                        "listingid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text) & "' and " & _
                       "transactionid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text) & "'", RS2)

            ' tell ebay

            RCS.Context = context
            ' The eBay call runs after the database write, so a failed call here leaves the
            ' database already changed.
            RCS.ReviseCheckoutStatus(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text, TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text, ecs, PaymentMethod)
        End If

        ' Shared by the paid and shipped branches; both fields are always set before CompleteSale
        ' sees it, so eBay gets the full paid and shipped pair.
        Dim SIR As CompleteSale.UpdateStatusType

        ' Paid toggles its own tag and reads the shipped state from the next column, which relies
        ' on cImgShipped directly following cImgPaidStatus in ColDefs.
        If col = ColDefs.cImgPaidStatus Then

            SIR.Paid = Not CBool(TableModel1.Rows(row).Cells(col).Tag)
            If SIR.Paid Then
                Dim i As String = Application.StartupPath & "\images\" & IconPaidBlue
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 1
            Else
                Dim i As String = Application.StartupPath & "\images\" & IconPaidGrey
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 0
            End If
            ' The tag holds 0 or 1 and becomes False or True when stored in the Boolean field.
            SIR.Shipped = TableModel1.Rows(row).Cells(col + 1).Tag

        End If


        If col = ColDefs.cImgShipped Then
            Dim qry As String
            Dim tmp As Object
            ' Shipped reads the paid state from the column before it, the mirror image of the paid
            ' branch, so both columns must stay adjacent.
            SIR.Paid = TableModel1.Rows(row).Cells(col - 1).Tag
            SIR.Shipped = Not CBool(TableModel1.Rows(row).Cells(col).Tag)
            If SIR.Shipped Then
                Dim i As String = Application.StartupPath & "\images\" & IconShipBlue
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 1
            Else
                Dim i As String = Application.StartupPath & "\images\" & IconShipGrey
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 0
            End If

            ' Boolean ToString gives True or False, which the database takes as the new shipped
            ' value.
            qry = "update Winners set Shipped=" & SIR.Shipped.ToString & " where UserID=" & CurrentUserID.ToString & _
                  " and listingid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text) & _
                  "' and transactionid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text) & "'"
            cnn.Execute(qry, tmp)

            cs.Context = Me.context
            ' Sends shipped together with the unchanged paid state for this item and transaction.
            cs.CompleteSale(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text, TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text, SIR)


        End If

        ' Printed and archived change only the local database and the icon; nothing is sent to
        ' eBay for them.
        If col = ColDefs.cImgPrinted Then
            Dim qry As String
            Dim tmp As Object
            Dim a As Boolean = Not CBool(TableModel1.Rows(row).Cells(col).Tag)
            If a Then
                Dim i As String = Application.StartupPath & "\images\" & IconPrintedBlue
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 1
            Else
                Dim i As String = Application.StartupPath & "\images\" & IconPrintedGrey
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 0
            End If

            qry = "update Winners set Printed=" & a.ToString & " where UserID=" & CurrentUserID.ToString & _
                  " and listingid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text) & _
                  "' and transactionid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text) & "'"
            cnn.Execute(qry, tmp)
        End If
        ' Archiving only sets a flag; with chkRemoved unticked, RedoTable(False) skips the record
        ' but does not take its row off the grid.
        If col = ColDefs.cImgArchived Then
            Dim qry As String
            Dim tmp As Object
            Dim a As Boolean = Not CBool(TableModel1.Rows(row).Cells(col).Tag)

            If a Then
                Dim i As String = Application.StartupPath & "\images\" & IconArchivedRed
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 1

            Else
                Dim i As String = Application.StartupPath & "\images\" & IconArchived
                TableModel1(row, col).Image = New Bitmap(i)
                TableModel1(row, col).Tag = 0
            End If

            qry = "update Winners set Archived=" & a.ToString & " where UserID=" & CurrentUserID.ToString & _
                  " and listingid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text) & _
                  "' and transactionid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text) & "'"
            cnn.Execute(qry, tmp)
        End If

        ' The paid database update and eBay call run after the grid update ends, so the icon shows
        ' the new state before those calls return.
        XPTable.EndUpdate()

        ' update DB
        If col = ColDefs.cImgPaidStatus Then
            Dim tmp As Object
            ' Marking paid writes a PaymentStatus of NoPaymentFailure and the current local time
            ' as PaidTime; unmarking clears the status and the specified flag but leaves the old
            ' PaidTime.
            If SIR.Paid Then

                cnn.Execute("Update Winners set PaymentStatus='NoPaymentFailure',PaidTimeSpecified=true, PaidTime='" & Now.ToString & "' where " & _
                      "listingid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text) & "' and " & _
                      "transactionid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text) & "'", tmp)
            Else

                cnn.Execute("Update Winners set PaymentStatus='',PaidTimeSpecified=false where " & _
                     "listingid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text) & "' and " & _
                     "transactionid='" & SqlEscape(TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text) & "'", tmp)
            End If

            ' Sends the toggled paid state together with the current shipped state read earlier in
            ' the paid branch.
            cs.Context = Me.context
            cs.CompleteSale(TableModel1.Rows(row).Cells(ColDefs.cItemId).Text, TableModel1.Rows(row).Cells(ColDefs.cTransactionId).Text, SIR)

        End If

        ' Reloads without clearing, so each row is rebuilt from the database at its current index.
        RedoTable(False)

    End Sub

    Private Sub HoverGradientButton22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' A label number below zero skips printing; zero or more is the first label on the sheet to
    ''' print on.
    ''' </summary>
    Private Sub LabelSelect1_Finished(ByVal labelnumber As Integer) Handles LabelSelect1.Finished
        If labelnumber > -1 Then
            printlabel(labelnumber)
        End If
    End Sub

    ''' <summary>
    ''' Runs every second. While GetSoldRunning is True it only flags that new data is coming; on
    ''' the first tick after it turns False it reloads the grid once, and then it waits for the next
    ''' run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If GetSoldRunning Then
            ' there is data on screen to be updated
            GettingNewData = True
            ThreadRunning.Text = "Running"
        Else
            ' do we need to update the screen ?
            If GettingNewData Then
                ' Cleared before the reload so later idle ticks do not reload again.
                GettingNewData = False
                RedoTable(False)
            End If
            ThreadRunning.Text = "Stopped"
        End If
        ' Shows the time of the last GetSold call on every tick, whether or not a fetch is
        ' running.
        txtLastCall.Text = LastCall("GetSold").ToString

    End Sub


    ''' <summary>
    ''' Filter changes need a full clear, since UpdateRow with ClearTable False only adds or
    ''' overwrites rows and never removes ones that are now hidden.
    ''' </summary>
    Private Sub chkShowShipped_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowShipped.CheckedChanged
        RedoTable(True)
    End Sub

    ''' <summary>
    ''' Fetches sold items on the UI thread and then reloads the rows in place from the database.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim thr As New cProThreads
        thr.context = context
        ' Called directly with Nothing as its argument, so the reload below waits until the fetch
        ' returns.
        thr.t_GetSold(Nothing)
        RedoTable(False)
    End Sub

    Private Sub LabelSelect1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelSelect1.Load

    End Sub

    ''' <summary>
    ''' A full clear is needed so archived rows go away when this box is unticked.
    ''' </summary>
    Private Sub chkRemoved_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRemoved.CheckedChanged
        RedoTable(True)
    End Sub

    ''' <summary>
    ''' A full clear is needed so unpaid rows go away when this box is unticked.
    ''' </summary>
    Private Sub chkShowUnpaid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowUnpaid.CheckedChanged
        RedoTable(True)
    End Sub
End Class
