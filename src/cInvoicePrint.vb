' Prints or previews one invoice and packing slip, either for a whole order (order-id constructor)
' or for one listing and transaction pair (item and transaction constructor); every query branch
' tests whether the order id is empty to pick the mode. PrintInvoice attaches the page handler,
' calls InitializePrinting to choose the printer and margins, and then either opens a preview
' dialog or prints. The page handler draws the whole invoice in one page event: optional logo,
' sender block, recipient block, title, header boxes, item rows with a running total, summary
' lines and personal messages. AddToPrintRun and DoPrintRun share the PrintStrings collection.
' Lines are queued and measured first so a block can be placed by its widest line, then drawn; the
' collection must be cleared between blocks.
Imports System.Drawing.Printing

Public Class cInvoicePrint
    ''' <summary>
    ''' An empty value selects listing-and-transaction mode. Each of the three queries and the
    ''' totals section branch on whether this is non-empty.
    ''' </summary>
    Private m_orderid As String = ""
    Private m_transactionid As String = ""
    Private m_itemid As String = ""
    Private m_numcopies As Integer = 0
    Private m_logo As String = ""
    Private m_recipient As String = ""
    ''' <summary>
    ''' Supplies the invoice settings (logo, personal messages) and the configured invoice printer
    ''' name.
    ''' </summary>
    Private c_invoices As New cInvoices


    Dim A4X As Integer = 210
    Dim A4Y As Integer = 295

    ' next code is to intercept pdc from pdoc.pdc
    Private WithEvents pdoc As New PrintDocument
    Private resX As Integer = pdoc.DefaultPageSettings.PaperSize.Width
    Private resY As Integer = pdoc.DefaultPageSettings.PaperSize.Height 'in 1/100 inch units.
    ''' <summary>
    ''' Holds the PrintType entries queued by AddToPrintRun and drawn by DoPrintRun. It is never
    ''' emptied automatically, so the page handler clears it before each block; otherwise earlier
    ''' lines would be drawn again.
    ''' </summary>
    Private PrintStrings As New Collection


    ''' <summary>
    ''' Pairs a line with its font so DoPrintRun can step down by that font's own height.
    ''' </summary>
    Private Structure PrintType
        Dim strPrint As String
        Dim myFont As Font
    End Structure


    '' These Points store the margin value. They can be set
    '' by the user, or automatically by the component

    Public m_LeftMargin As Integer = 20
    ''' <summary>
    ''' These are public, but InitializePrinting sets left and right to 20 and 50 on every print, so
    ''' only the top and bottom values a caller sets reach the page settings.
    ''' </summary>
    Public m_RightMargin As Integer = 20
    Public m_TopMargin As Integer = 0
    Public m_BottomMargin As Integer = 0

    ''' <summary>
    ''' Listing mode leaves m_orderid empty, which routes every query through the Winners and
    ''' Listings branches.
    ''' </summary>
    Public Sub New(ByVal ItemId As String, ByVal TransactionId As String)
        m_itemid = ItemId
        m_transactionid = TransactionId
    End Sub
    ''' <summary>
    ''' Order mode: a non-empty order id makes every query use the Orders, OrderList and eBayUsers
    ''' joins.
    ''' </summary>
    Public Sub New(ByVal OrderId As String)
        m_orderid = OrderId
    End Sub

    ''' <summary>
    ''' Always returns True. A preview failure is caught in ShowPrintPreview, but an exception from
    ''' a direct Print call reaches the caller.
    ''' </summary>
    Public Function PrintInvoice(ByVal NumCopies As Integer, Optional ByVal PrintPreview As Boolean = True) As Boolean
        '' This class provides printing functionality to the view
        '' This object will handle all the printing operations.
        '' First, Add the handler for the printpage event.
        RemoveHandler pdoc.PrintPage, AddressOf pdoc_PrintInvoice
        ' The remove comes first because RemoveHandler on a handler that is not attached does
        ' nothing. Calling PrintInvoice twice on one instance therefore leaves a single handler,
        ' and the page is drawn once per event rather than twice.
        AddHandler pdoc.PrintPage, AddressOf pdoc_PrintInvoice

        InitializePrinting()
        ' A count of zero or less keeps the printer's default number of copies. CShort raises an
        ' overflow for counts above 32767.
        If NumCopies > 0 Then pdoc.PrinterSettings.Copies = CShort(NumCopies)

        If PrintPreview = True Then
            ShowPrintPreview()
        Else
            pdoc.Print()
        End If

        Return True
    End Function

    Private Sub AddToPrintRun(ByVal strPrint As String, ByRef MaxLen As Integer, ByVal myFont As Font, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Empty strings are dropped, so a blank field such as a missing second address line leaves
        ' no gap in the block.
        If strPrint.Length = 0 Then Exit Sub
        Dim StringLength As Integer
        Dim t As PrintType
        ' Calculate the string length in pixels.
        StringLength = e.Graphics.MeasureString(strPrint, myFont).Width
        If StringLength > MaxLen Then MaxLen = StringLength
        t = New PrintType
        t.strPrint = strPrint
        t.myFont = myFont
        PrintStrings.Add(t)
    End Sub
    ''' <summary>
    ''' Draws the queued lines top to bottom at x. Because y is ByRef, the caller's variable ends
    ''' just below the block, and later blocks are positioned from it.
    ''' </summary>
    Private Sub DoPrintRun(ByRef x As Integer, ByRef y As Integer, ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal TextBrush As System.Drawing.Brush)
        Dim p As PrintType
        For Each p In PrintStrings
            ' show the string
            e.Graphics.DrawString(p.strPrint & vbCrLf, p.myFont, TextBrush, x, y)
            ' Spacing comes from the font height, not from the appended line break, so mixed 16 pt
            ' lines each step by their own font height.
            y += p.myFont.Height
        Next
    End Sub
    ''' <summary>
    ''' Everything, including the data queries, runs inside this single page event, and it ends the
    ''' job after one page.
    ''' </summary>
    Private Sub pdoc_PrintInvoice(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim ML As Integer = e.MarginBounds.Left ' X coordinate of the left margin
        Dim MT As Integer = e.MarginBounds.Top ' Y coordinate of the top margin
        Dim ShowField As Integer
        Dim Buf As String


        ' Fnt8 and Fnt10 are both 16 pt here, regular and bold, and are used for the address
        ' blocks. Fnt10 is later replaced by a 10 pt regular font for the table.
        Dim Fnt8 As New Font("Arial", 16, FontStyle.Regular)
        Dim Fnt10 As New Font("Arial", 16, FontStyle.Bold)
        Dim FntArial12 As New Font("Arial", 12, FontStyle.Bold)

        Dim InvoiceDetails As cInvoices.InvoiceDetailsType = c_invoices.GetInvoiceDetails(CurrentUserID)

        ' The logo is drawn only when enabled and the file exists. Only then does MT move down 20,
        ' which also lowers the sender block that follows.
        If InvoiceDetails.UseLogoOnInvoice Then
            If System.IO.File.Exists(InvoiceDetails.LogoPath) Then
                Dim myImage As Image = Image.FromFile(InvoiceDetails.LogoPath)
                Dim LoadResizedImages As New LoadResizedImages
                MT += 20
                Dim thumbImage As Image = LoadResizedImages.LoadThumbImagesBMInput(myImage, 0, 150)
                e.Graphics.DrawImage(thumbImage, ML + 50, MT)
                thumbImage.Dispose()
                myImage.Dispose()
            End If
        End If

        ' One recordset is reused for three queries and is closed before each reopen. The static
        ' cursor is what allows the later MoveFirst back to the first item row.
        Dim rs As New ADODB.Recordset
        Dim sql As String

        rs.ActiveConnection = [Global].cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        sql = "Select * from ContactInfo"
        rs.Open(sql)

        Dim MaxLen As Integer = 0

        ' ***************************#################################*******************************
        ' Print from to...

        If Not rs.EOF Then

            PrintStrings.Clear()
            AddToPrintRun("From :", MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("CompanyName").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("ContactName").Value), MaxLen, Fnt10, e)

            AddToPrintRun(DisplayString(rs.Fields("Address1").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("Address2").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("City").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("State").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("ZipCode").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("Country").Value), MaxLen, Fnt8, e)
            MT += 30
            ' x = width of the margin box minus the widest line minus 10, which right-aligns the
            ' block. For a 757-wide box and a widest line of 200, x = 547.
            DoPrintRun(e.MarginBounds.Width - MaxLen - 10, MT, e, System.Drawing.Brushes.Black)

        End If


        ' Clears the sender lines so they are not repeated in the recipient block, and resets the
        ' width for the new block.
        PrintStrings.Clear()
        MaxLen = 0
        '***********************************###########################*********************
        ' print orders to..
        rs.Close()
        ' The recipient block always starts at a fixed y of 180, whatever height the logo and
        ' sender block took.
        MT = 180
        If m_orderid <> "" Then
            ' Single quotes are doubled so an id containing a quote stays inside the SQL literal.
            ' Order mode joins on the order's user; listing mode joins on the winning buyer of
            ' that listing and transaction.
            sql = "Select * from Orders,eBayUsers where ebayUsers.ebayuserid=orders.ebayuserid and OrderId='" & Replace(m_orderid, "'", "''") & "'"
        Else
            sql = "Select * from Winners,eBayUsers where ebayUsers.ebayuserid=winners.buyeruserid and winners.Listingid='" & Replace(m_itemid, "'", "''") & "' AND winners.transactionid='" & Replace(m_transactionid, "'", "''") & "'"
        End If
        rs.Open(sql)
        If Not rs.EOF Then
            AddToPrintRun("Send To :", MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("Name").Value), MaxLen, Fnt10, e)
            AddToPrintRun(DisplayString(rs.Fields("Street1").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("Street2").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("CityName").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("StateOrProvince").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("PostalCode").Value), MaxLen, Fnt8, e)
            AddToPrintRun(DisplayString(rs.Fields("CountryName").Value), MaxLen, Fnt8, e)

            ' Drawn at a fixed x of 20. MT comes back just below the last recipient line, so the
            ' title below follows the block's real height.
            DoPrintRun(20, MT, e, System.Drawing.Brushes.Black)

        End If
        rs.Close()
        MT += 20
        ' invoice

        MaxLen = 0
        PrintStrings.Clear()
        AddToPrintRun("INVOICE / PACKING SLIP", MaxLen, Fnt8, e)
        ' Uses the same right-alignment formula as the sender block, applied to the single title
        ' line, drawn in gray.
        DoPrintRun(e.MarginBounds.Width - MaxLen - 10, MT, e, System.Drawing.Brushes.Gray)
        MT += 10

        ' The running y coordinate of the table, advanced one row height at a time.
        Dim row As Integer = MT
        ShowField = 0
        '*****

        Dim DateW As Integer = 100
        ' The height of every table row and of each step in the totals and message sections.
        Dim Secondrow As Integer = 25
        Dim RecordNoW As Integer = 100

        Dim iQtyX As Integer = 50
        Dim iItemNoW As Integer = 120
        Dim DescriptionW As Integer
        Dim MarginDateX As Integer
        Dim InvoiceX As Integer
        Dim MarginBounds As Integer


        MarginDateX = e.MarginBounds.Left
        InvoiceX = e.MarginBounds.Right - e.MarginBounds.Width
        MarginBounds = e.MarginBounds.Width
        ' The description column takes the width left over after the four fixed columns. For a
        ' 757-wide box: 757 - 50 - 120 - 100 - 100 = 387.
        DescriptionW = MarginBounds - iQtyX - iItemNoW - DateW - RecordNoW
        '***** first header
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)

        e.Graphics.DrawString("Date", FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row)
        e.Graphics.DrawString("Record #", FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)

        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)

        row += Secondrow

        '***** Second header
        e.Graphics.DrawString(Now.ToShortDateString, FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row)
        e.Graphics.DrawString("348", FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)

        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)
        row += Secondrow
        '****** item qty
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX, row, iQtyX, Secondrow)
        e.Graphics.DrawString("Qty", FntArial12, Brushes.Black, MarginDateX, row)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX, row, iQtyX, Secondrow)
        '****** item no
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX + iQtyX, row, iItemNoW, Secondrow)
        e.Graphics.DrawString("Item #", FntArial12, Brushes.Black, MarginDateX + iQtyX, row)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX, row, iItemNoW, Secondrow)
        '****** description
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX + iQtyX + iItemNoW, row, DescriptionW, Secondrow)
        e.Graphics.DrawString("Item Name", FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW, row)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW, row, DescriptionW, Secondrow)
        ' *******  price
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)
        e.Graphics.DrawString("Price", FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)
        '******* Subtotal
        e.Graphics.FillRectangle(Brushes.LightGray, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)
        e.Graphics.DrawString("Subtotal", FntArial12, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)
        e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)
        row += Secondrow
        '***** Third header
        If m_orderid <> "" Then
            ' One row per ordered item. Because SELECT * also brings back the order-level columns,
            ' the same recordset is later rewound to read the order totals from its first row.
            sql = "Select * from OrderList,Winners,Orders,Listings where "
            sql += " OrderList.ItemId=Winners.ListingId AND Listings.ListingId=Winners.ListingId AND Orders.OrderId='" & Replace(m_orderid, "'", "''") & "'"
            sql += " AND OrderList.OrderId='" & Replace(m_orderid, "'", "''") & "'"
        Else
            sql = "Select * from Winners,listings where "
            sql += " Winners.ListingId='" & Replace(m_itemid, "'", "''") & "'"
            sql += " AND winners.TransactionId='" & Replace(m_transactionid, "'", "''") & "'"
            sql += " AND Listings.ListingId=Winners.ListingId"
        End If
        ' Swaps the bold 16 pt font for a 10 pt regular font used by the rows, totals and
        ' messages. The replacement is the one disposed at the end.
        Fnt10.Dispose()
        Fnt10 = New Font("Arial", 10, FontStyle.Regular)

        rs.Open(sql)
        ' Running sum of FinalPrice values. The Subtotal cell of each row shows the sum so far;
        ' prices 5.00 then 7.50 print 5.00 then 12.50.
        Dim totalprice As Decimal = 0
        Do While rs.EOF = False

            ' Both branches draw the same fields in the same cells.
            If m_orderid <> "" Then

                e.Graphics.DrawString(rs.Fields("Winners.Quantity").Value, Fnt10, Brushes.Black, MarginDateX, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX, row, iQtyX, Secondrow)

                e.Graphics.DrawString(rs.Fields("Winners.ListingId").Value, Fnt10, Brushes.Black, MarginDateX + iQtyX, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX, row, iItemNoW, Secondrow)

                e.Graphics.DrawString(rs.Fields("Title").Value, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW, row, DescriptionW, Secondrow)

                totalprice = totalprice + rs.Fields("FinalPrice").Value
                ' The price is joined to the currency string as the field value stands, while the
                ' summary amounts below are formatted with two decimals.
                e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & rs.Fields("FinalPrice").Value, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)

                e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & totalprice, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)

                row += Secondrow
            Else
                e.Graphics.DrawString(rs.Fields("Winners.Quantity").Value, Fnt10, Brushes.Black, MarginDateX, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX, row, iQtyX, Secondrow)

                e.Graphics.DrawString(rs.Fields("Winners.ListingId").Value, Fnt10, Brushes.Black, MarginDateX + iQtyX, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX, row, iItemNoW, Secondrow)

                e.Graphics.DrawString(rs.Fields("Title").Value, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW, row, DescriptionW, Secondrow)

                totalprice = totalprice + rs.Fields("FinalPrice").Value
                e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & rs.Fields("FinalPrice").Value, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW, row, DateW, Secondrow)

                e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & totalprice, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)
                e.Graphics.DrawRectangle(Pens.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row, RecordNoW, Secondrow)

                row += Secondrow

            End If
            rs.MoveNext()
        Loop

        ' These defaults are what gets printed when the item query returns no rows.
        Dim Subtotal As Decimal = 0
        Dim Total As Decimal = 0
        Dim shippingTotal As Decimal = 0
        Dim insuranceTotal As Decimal = 0
        Dim ShipType As String = ""
        Dim v As Decimal = 0

        ' Going back to the first row relies on the static cursor set on this recordset. With no
        ' item rows the move is skipped and the totals stay 0.
        If Not rs.BOF Then
            rs.MoveFirst()
        If m_orderid <> "" Then
            ' Order mode: the amounts come from the first joined row, and the remainder becomes
            ' the discount or charge. With Total 30, Subtotal 25 and shipping 4, v = 1.
            Subtotal = rs.Fields("SubTotalPrice").Value
            Total = rs.Fields("Orders.TotalPrice").Value
            ShipType = rs.Fields("ShippingService").Value
            shippingTotal = rs.Fields("ShippingServiceCost").Value
            insuranceTotal = rs.Fields("ShippingInsuranceCost").Value
            v = Total - Subtotal - shippingTotal
        Else
            ' Listing mode: ShippingPrice is taken as the total and postage is the difference,
            ' while v stays 0. With FinalPrice 20 and ShippingPrice 26, postage prints as 6.00 and
            ' the total as 26.00.
            Subtotal = rs.Fields("FinalPrice").Value
            Total = rs.Fields("ShippingPrice").Value
            ShipType = rs.Fields("ShippingType").Value
            shippingTotal = Total - Subtotal
            insuranceTotal = 0
        End If
        End If
        Dim fieldLength As Integer = 0
        ' Leaves one empty row between the item table and the summary lines.
        row += Secondrow
        ' print subtotal
        Buf = "SubTotal:"
        fieldLength = e.Graphics.MeasureString(Buf, Fnt10).Width
        ' Each label is measured and drawn so that it ends at the left edge of the last column,
        ' and the amount starts in that column. A label 60 units wide starts 60 units left of that
        ' edge.
        e.Graphics.DrawString(Buf, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW - fieldLength, row)
        e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & Format(Subtotal, "0.00"), Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)

        ' print postage
        row += Secondrow
        ' The shipping service name is empty when no item rows were found.
        Buf = "Postage & Packaging (" & ShipType & "):"
        fieldLength = e.Graphics.MeasureString(Buf, Fnt10).Width
        e.Graphics.DrawString(Buf, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW - fieldLength, row)
        e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & Format(shippingTotal, "0.00"), Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)

        ' print discounts or charges
        row += Secondrow
        Buf = "Seller discounts (-) or charges (+):"
        fieldLength = e.Graphics.MeasureString(Buf, Fnt10).Width
        e.Graphics.DrawString(Buf, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW - fieldLength, row)
        e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & Format(v, "0.00"), Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)


        row += Secondrow
        Buf = "Total:"
        fieldLength = e.Graphics.MeasureString(Buf, Fnt10).Width
        e.Graphics.DrawString(Buf, Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW - fieldLength, row)
        e.Graphics.DrawString(mSiteInfo.CurrencyCodeString & Format(Total, "0.00"), Fnt10, Brushes.Black, MarginDateX + iQtyX + iItemNoW + DescriptionW + DateW, row)
        row += Secondrow

        rs.Close()

        ' A horizontal rule across the margin box separates the figures from the messages.
        e.Graphics.DrawLine(System.Drawing.Pens.Black, e.MarginBounds.Left, row, e.MarginBounds.Right, row)
        ' next code is to print message
        '************************************************##########################################
        '**********************************************************************************
        row += Secondrow
        For ShowField = 1 To InvoiceDetails.PersonalMessage.Count
            ' The messages are read at indexes 1 to 6; an account without invoice settings has none.
            If InvoiceDetails.PersonalMessage(ShowField) <> "" Then
                Buf = InvoiceDetails.PersonalMessage(ShowField)
                fieldLength = e.Graphics.MeasureString(Buf, Fnt10).Width
                ' The message is centred on the margin width measured from the page origin. For a
                ' width of 757 and a 300-wide message, x = 228.5.
                e.Graphics.DrawString(Buf, Fnt10, Brushes.Black, (MarginBounds - fieldLength) / 2, row)
            End If
            ' The row advances even for an empty message, so all six saved slots take space.
            row += Secondrow
        Next ShowField

        ' Setting this to False tells the document the job is complete after this page.
        e.HasMorePages = False

        ' Fnt10 here is the 10 pt replacement; the original 16 pt font was disposed when it was
        ' swapped.
        Fnt8.Dispose()
        Fnt10.Dispose()
        FntArial12.Dispose()

    End Sub
    Private Sub InitializePrinting()
        ' Uses the invoice printer from the saved settings when one is set; otherwise the printer
        ' name stays as it already is.
        If c_invoices.GetInvoicePrinter = "" Then
            pdoc.PrinterSettings.PrinterName = pdoc.PrinterSettings.PrinterName
        Else
            pdoc.PrinterSettings.PrinterName = c_invoices.GetInvoicePrinter
        End If
        ' Left and right margins are reset on every call. Margins on PrintDocument are in
        ' hundredths of an inch.
        m_LeftMargin = 20
        m_RightMargin = 50
        pdoc.DefaultPageSettings.Margins.Left = m_LeftMargin
        pdoc.DefaultPageSettings.Margins.Right = m_RightMargin
        pdoc.DefaultPageSettings.Margins.Top = m_TopMargin
        pdoc.DefaultPageSettings.Margins.Bottom = m_BottomMargin
        ' A StandardPrintController prints without the default progress dialog that PrintDocument
        ' otherwise shows.
        pdoc.PrintController = New StandardPrintController()
    End Sub
    ''' <summary>
    ''' The preview dialog renders pages by raising the same PrintPage handler. Any exception during
    ''' preview is reduced to a generic error box, and the dialog is disposed whether or not it
    ''' failed.
    ''' </summary>
    Private Sub ShowPrintPreview()
        Dim PPD As New PrintPreviewDialog
        Try
            PPD.Document = pdoc
            PPD.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Error", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            PPD.Dispose()
        End Try
    End Sub
End Class
