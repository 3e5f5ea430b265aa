' Turns message templates with {TOKEN} placeholders into finished e-mail and invoice text, and
' refreshes the stored shared templates. LoadeMailTemplates pulls templates from the DalriRaWS
' service into the eMailTemplates table through the shared Cnn connection and a cDatabase writer.
' ReplaceText and ReplaceText2 take the template text ByRef and rewrite it in place. ReplaceText
' reads buyer and listing columns from the local database. ReplaceText2 reads the seller's sold
' orders through cGetMyeBaySelling, so Context must be set before it is called. Both use the same
' token set that AutoTextOptions lists.
Imports eBay.Service.Core.Soap
Public Class cEmailsInvoices
 ''' <summary>
 ''' SDK context handed to cGetMyeBaySelling in ReplaceText2; nothing in this class assigns it, so
 ''' the caller must set it before that method runs.
 ''' </summary>
 Public Context As eBay.Service.Core.Sdk.ApiContext

    ''' <summary>
    ''' Every placeholder the replace methods look for, in the same order as the labels in
    ''' AutoTextStrings. Split on commas, both lists have 41 entries, and entry n of one pairs with
    ''' entry n of the other.
    ''' </summary>
    Public AutoTextOptions As String = "{BUYERUSERNAME},{B_FULLNAME},{B_STREET1},{B_STREET2},{B_CITY},{B_STATE},{B_ZIPCODE},{B_COUNTRY},{ITEM#},{TITLE},{ITEMLINK},{QUANTITY},{FEEDBACKLINK},{CLOSINGDATETIME},{CLOSING$},{TOTAL$},{S&H},{INSURANCE},{INSURANCE_OPTION},{S_PAYMENT},{PAYMENTINSTRUCTIONS},{SELLERUSERNAME},{S_FULLNAME},{S_STREET1},{S_STREET2},{S_CITY},{S_STATE},{S_ZIPCODE},{S_COUNTRY},{S_EMAIL},{S_PHONE},{SALESRECORDNUMBER},{SHIPPEDDATE},{TXTABLE},{PAYNOWLINK},{TRACKSHIPMENTLINK},{SHIPPING_OPTIONS},{SELLERINVOICENUMBER},{TOTALVATAMOUNT},{BUYER_NOTE},{OTHER_FEES}"
    ''' <summary>
    ''' Display labels matched to AutoTextOptions by position, e.g. the ninth token {ITEM#} pairs
    ''' with the ninth label Item Number. A label containing a comma would shift every later
    ''' pairing.
    ''' </summary>
    Public AutoTextStrings As String = "Buyer User Name,Buyer Name,Buyer Street1,Buyer Street2,Buyer City,Buyer State,Buyer Zipcode,Buyer Country,Item Number,Item Title,Item Link,Quantity,Feedback Link,Closing Date/Time,Closing Price,Total Price,Shipping & Handling,Insurance Cost,Insurance Option,Payments Accepted,Payment Instructions,Seller ID,Seller Full Name,Seller Street1,Seller Street2,Seller City,Seller State,Seller Zipcode,Seller Country,Seller email,Seller Phone,Sales Record Number,Shipped Date,Transaction Table,Pay Now Link,Track Shipment Link,Shipping Options,Seller Invoice No.,Total VAT Amount,Buyer Note,Other Fees"

    ''' <summary>
    ''' Replaces the shared templates, stored as UserId 0, with the set returned by the service. It
    ''' returns True once the service answers with an array, even an empty one. When the service
    ''' returns Nothing it returns False and the table is left as it was.
    ''' </summary>
    Function LoadeMailTemplates() As Boolean
        Dim ret As Boolean = False
        Dim Service As New DalriRaWS.Service1
        ' The proxy timeout is in milliseconds, so the call waits up to 30 seconds.
        Service.Timeout = 30000

        Dim MailTemplates() As DalriRaWS.eMailTemplateType
        ' The argument 0 matches the UserId 0 rows that are deleted and rewritten below.
        MailTemplates = Service.GeteMailTemplates(0)
        Dim Q As String
        Dim D As cDatabase

        Dim I As Integer
        Dim TempItem As DalriRaWS.eMailTemplateType

        Q = ""
        D = New cDatabase

        I = 0
        ' The old rows are deleted only after the service has returned data, so a Nothing result
        ' keeps the previous templates. Deleting before inserting keeps UserId 0 from holding two
        ' copies of a template.
        If Not MailTemplates Is Nothing Then
            Q = "Delete * from eMailTemplates where userid=0"
            Cnn.Execute(Q)
            ret = True
        Else
            Return ret
        End If

        For I = 0 To UBound(MailTemplates) - 1
            TempItem = MailTemplates(I)
            ' Each template becomes one row built on D: UpdateInit, then the column values, then
            ' CreateWrite into eMailTemplates. Rows written here always get UseTemplate True, and
            ' TimeDelay takes the template's DefaultDelay.
            D.UpdateInit()
            D.UpdateAdd("UserId", 0)
            D.UpdateAdd("TemplateType", TempItem.TemplateType)
            D.UpdateAdd("Subject", TempItem.Subject)
            D.UpdateAdd("Message", TempItem.Message)
            D.UpdateAdd("TimeDelay", TempItem.DefaultDelay)
            D.UpdateAdd("UseTemplate", True)
            D.CreateWrite("eMailTemplates", "")
            TempItem = Nothing
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Returns a recordset column as text so callers can assign it straight into a String. A blank
    ''' field name returns "" before RS2 is touched, and a database null also becomes "".
    ''' ReplaceText relies on the blank-name case for placeholders that have no column.
    ''' </summary>
    Private Function GetValueFromDB(ByVal RS2 As ADODB.Recordset, ByVal Field As String) As String
        Dim o As Object = Nothing

        If Field = "" Then Return ""
        o = RS2.Fields(Field).Value
        If (o Is DBNull.Value) Then Return ""
        Return o.ToString

    End Function
    ''' <summary>
    ''' Fills the placeholders in intext from the local Winners, ebayusers and listings tables for
    ''' one item and transaction. If no row matches, intext comes back unchanged with its
    ''' placeholders still in it.
    ''' </summary>
    Sub ReplaceText(ByRef intext As String, ByVal itemid As String, ByVal transactionid As String)
        Dim BUYERUSERNAME As String
        Dim B_FULLNAME As String
        Dim B_STREET1 As String
        Dim B_STREET2 As String
        Dim B_CITY As String
        Dim B_STATE As String
        Dim B_ZIPCODE As String
        Dim B_COUNTRY As String
        Dim ITEM_NUM As String
        Dim TITLE As String
        Dim ITEMLINK As String
        Dim QUANTITY As String
        Dim FEEDBACKLINK As String
        Dim CLOSINGDATETIME As String
        Dim CLOSING_PRICE As String
        Dim TOTAL_PRICE As String
        Dim ShipHandling As String
        Dim INSURANCE As String
        Dim INSURANCE_OPTION As String
        Dim S_PAYMENT As String
        Dim PAYMENTINSTRUCTIONS As String
        Dim SELLERUSERNAME As String
        Dim S_FULLNAME As String
        Dim S_STREET1 As String
        Dim S_STREET2 As String
        Dim S_CITY As String
        Dim S_STATE As String
        Dim S_ZIPCODE As String
        Dim S_COUNTRY As String
        Dim S_EMAIL As String
        Dim S_PHONE As String
        Dim SALESRECORDNUMBER As String
        Dim SHIPPEDDATE As String
        Dim TXTABLE As String
        Dim PAYNOWLINK As String
        Dim TRACKSHIPMENTLINK As String
        Dim SHIPPING_OPTIONS As String
        Dim SELLERINVOICENUMBER As String
        Dim TOTALVATAMOUNT As String
        Dim BUYER_NOTE As String
        Dim OTHER_FEES As String

        Dim Q As String = ""
        Dim RS As New ADODB.Recordset
        RS.ActiveConnection = cnn
        RS.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        ' Single quotes in both ids are doubled, so a quote stays inside the SQL literal instead
        ' of ending it. The three tables are joined through the WHERE clause: the winner row by
        ' listing and transaction id, its buyer by buyeruserid, and its listing by listingid.
        Q = "Select * from Winners,ebayusers,listings where Winners.listingid='" & Replace(itemid, "'", "''") & "' and winners.transactionid='" & Replace(transactionid, "'", "''") & "'"
        Q &= " and ebayusers.ebayuserid = winners.buyeruserid"
        Q &= " and listings.listingid = winners.listingid"

        RS.Open(Q)

        ' Only the first matching row is read. With no row, the recordset is closed and the method
        ' leaves before any replacement.
        If RS.EOF Then
            RS.Close()
            Exit Sub
        End If

        BUYERUSERNAME = GetValueFromDB(RS, "ebayusers.ebayuserid")
        B_FULLNAME = GetValueFromDB(RS, "ebayusers.name")
        B_STREET1 = GetValueFromDB(RS, "ebayusers.street1")
        B_STREET2 = GetValueFromDB(RS, "ebayusers.street2")
        B_CITY = GetValueFromDB(RS, "ebayusers.city")
        B_STATE = GetValueFromDB(RS, "ebayusers.stateorprovince")
        B_ZIPCODE = GetValueFromDB(RS, "ebayusers.postalcode")
        B_COUNTRY = GetValueFromDB(RS, "ebayusers.country")
        ITEM_NUM = GetValueFromDB(RS, "winners.listingid")

        TITLE = GetValueFromDB(RS, "listings.title")
        ITEMLINK = MakeURL(GetValueFromDB(RS, "listings.listingid"))
        QUANTITY = GetValueFromDB(RS, "listings.quantity")

        ' Every field read with a blank name gets "" from GetValueFromDB, so its placeholder is
        ' removed from the text rather than left in it.
        FEEDBACKLINK = GetValueFromDB(RS, "")

        CLOSINGDATETIME = GetValueFromDB(RS, "listings.EndTime")
        CLOSING_PRICE = GetValueFromDB(RS, "listings.CurrentPrice")
        ' The two columns are read directly and added before conversion, e.g. a price of 12.5 and
        ' postage of 3 give the text of 15.5. Because these reads skip GetValueFromDB, a DBNull
        ' here is not turned into "".
        TOTAL_PRICE = (RS.Fields("CurrentPrice").Value + RS.Fields("PostageCost").Value).ToString
        ShipHandling = GetValueFromDB(RS, "listings.postagecost")
        INSURANCE = GetValueFromDB(RS, "listings.insurancefee")
        INSURANCE_OPTION = GetValueFromDB(RS, "")
        S_PAYMENT = GetValueFromDB(RS, "")
        PAYMENTINSTRUCTIONS = GetValueFromDB(RS, "")
        SELLERUSERNAME = GetValueFromDB(RS, "")
        S_FULLNAME = GetValueFromDB(RS, "")
        S_STREET1 = GetValueFromDB(RS, "")
        S_STREET2 = GetValueFromDB(RS, "")
        S_CITY = GetValueFromDB(RS, "")
        S_STATE = GetValueFromDB(RS, "")
        S_ZIPCODE = GetValueFromDB(RS, "")
        S_COUNTRY = GetValueFromDB(RS, "")
        S_EMAIL = GetValueFromDB(RS, "")
        S_PHONE = GetValueFromDB(RS, "")
        SALESRECORDNUMBER = GetValueFromDB(RS, "")
        SHIPPEDDATE = GetValueFromDB(RS, "")
        TXTABLE = GetValueFromDB(RS, "")
        PAYNOWLINK = GetValueFromDB(RS, "")
        TRACKSHIPMENTLINK = GetValueFromDB(RS, "")
        SHIPPING_OPTIONS = GetValueFromDB(RS, "")
        SELLERINVOICENUMBER = GetValueFromDB(RS, "")
        TOTALVATAMOUNT = GetValueFromDB(RS, "")
        BUYER_NOTE = GetValueFromDB(RS, "")
        OTHER_FEES = GetValueFromDB(RS, "")
        ' All values are already copied into locals, so the recordset can be closed before the
        ' replacements run.
        RS.Close()
        'Print out the CHANGE section

        intext = Replace(intext, "{BUYERUSERNAME}", BUYERUSERNAME)
        ' Each token is replaced everywhere it occurs, one token after another. A value that
        ' itself contains a later token, such as a title holding {QUANTITY}, is rewritten again by
        ' the later call, so changing the order can change the output.
        intext = Replace(intext, "{B_FULLNAME}", B_FULLNAME)
        intext = Replace(intext, "{B_STREET1}", B_STREET1)
        intext = Replace(intext, "{B_STREET2}", B_STREET2)
        intext = Replace(intext, "{B_CITY}", B_CITY)
        intext = Replace(intext, "{B_STATE}", B_STATE)
        intext = Replace(intext, "{B_ZIPCODE}", B_ZIPCODE)
        intext = Replace(intext, "{B_COUNTRY}", B_COUNTRY)
        intext = Replace(intext, "{ITEM#}", ITEM_NUM)

        intext = Replace(intext, "{TITLE}", TITLE)
        intext = Replace(intext, "{ITEMLINK}", ITEMLINK)
        intext = Replace(intext, "{QUANTITY}", QUANTITY)
        intext = Replace(intext, "{FEEDBACKLINK}", FEEDBACKLINK)
        intext = Replace(intext, "{CLOSINGDATETIME}", CLOSINGDATETIME)

        intext = Replace(intext, "{CLOSING$}", CLOSING_PRICE)
        intext = Replace(intext, "{TOTAL$}", TOTAL_PRICE)
        intext = Replace(intext, "{S&H}", ShipHandling)
        intext = Replace(intext, "{INSURANCE}", INSURANCE)
        intext = Replace(intext, "{INSURANCE_OPTION}", INSURANCE_OPTION)

        intext = Replace(intext, "{S_PAYMENT}", S_PAYMENT)
        intext = Replace(intext, "{PAYMENTINSTRUCTIONS}", PAYMENTINSTRUCTIONS)

        intext = Replace(intext, "{SELLERUSERNAME}", SELLERUSERNAME)
        intext = Replace(intext, "{S_FULLNAME}", S_FULLNAME)
        intext = Replace(intext, "{S_STREET1}", S_STREET1)
        intext = Replace(intext, "{S_STREET2}", S_STREET2)
        intext = Replace(intext, "{S_CITY}", S_CITY)
        intext = Replace(intext, "{S_STATE}", S_STATE)
        intext = Replace(intext, "{S_ZIPCODE}", S_ZIPCODE)
        intext = Replace(intext, "{S_COUNTRY}", S_COUNTRY)
        intext = Replace(intext, "{S_EMAIL}", S_EMAIL)
        intext = Replace(intext, "{S_PHONE}", S_PHONE)

        intext = Replace(intext, "{SALESRECORDNUMBER}", SALESRECORDNUMBER)
        intext = Replace(intext, "{SHIPPEDDATE}", SHIPPEDDATE)
        intext = Replace(intext, "{TXTABLE}", TXTABLE)
        intext = Replace(intext, "{PAYNOWLINK}", PAYNOWLINK)
        intext = Replace(intext, "{TRACKSHIPMENTLINK}", TRACKSHIPMENTLINK)
        intext = Replace(intext, "{SHIPPING_OPTIONS}", SHIPPING_OPTIONS)
        intext = Replace(intext, "{SELLERINVOICENUMBER}", SELLERINVOICENUMBER)
        ' {TOTALVATAMOUNT} is always replaced with an empty string here, not with the
        ' TOTALVATAMOUNT local.
        intext = Replace(intext, "{TOTALVATAMOUNT}", "")
        intext = Replace(intext, "{BUYER_NOTE}", BUYER_NOTE)
        intext = Replace(intext, "{OTHER_FEES}", OTHER_FEES)

    End Sub
    Private Sub ReplaceAutoText(ByVal intext As String)
        Select Case intext
            Case "{BUYERUSERNAME}"
            Case "{B_FULLNAME}"
            Case "{B_STREET1}"
            Case "{B_STREET2}"
            Case "{B_CITY}"
            Case "{B_STATE}"
            Case "{B_ZIPCODE}"
            Case "{B_COUNTRY}"
            Case "{ITEM#}"
            Case "{TITLE}"
            Case "{ITEMLINK}"
            Case "{QUANTITY}"
            Case "{FEEDBACKLINK}"
            Case "{CLOSINGDATETIME}"
            Case "{CLOSING$}"
            Case "{TOTAL$}"
            Case "{S&H}"
            Case "{INSURANCE}"
            Case "{INSURANCE_OPTION}"
            Case "{S_PAYMENT}"
            Case "{PAYMENTINSTRUCTIONS}"
            Case "{SELLERUSERNAME}"
            Case "{S_FULLNAME}"
            Case "{S_STREET1}"
            Case "{S_STREET2}"
            Case "{S_CITY}"
            Case "{S_STATE}"
            Case "{S_ZIPCODE}"
            Case "{S_COUNTRY}"
            Case "{S_EMAIL}"
            Case "{S_PHONE}"
            Case "{SALESRECORDNUMBER}"
            Case "{SHIPPEDDATE}"
            Case "{TXTABLE}"
            Case "{PAYNOWLINK}"
            Case "{TRACKSHIPMENTLINK}"
            Case "{SHIPPING_OPTIONS}"
            Case "{SELLERINVOICENUMBER}"
            Case "{TOTALVATAMOUNT}"
            Case "{BUYER_NOTE}"
            Case "{OTHER_FEES}"
        End Select

    End Sub
    ''' <summary>
    ''' Holds one value per placeholder for ReplaceText2. ITEM_NUM, TITLE, QUANTITY and S_PAYMENT
    ''' are StringCollections, so an order with several transactions or payment methods keeps one
    ''' entry for each. These four stay Nothing unless an order is matched.
    ''' </summary>
    Structure AutoTextType
        Dim BUYERUSERNAME As String
        Dim B_FULLNAME As String
        Dim B_STREET1 As String
        Dim B_STREET2 As String
        Dim B_CITY As String
        Dim B_STATE As String
        Dim B_ZIPCODE As String
        Dim B_COUNTRY As String
        Dim ITEM_NUM As StringCollection
        Dim TITLE As StringCollection
        Dim ITEMLINK As String
        Dim QUANTITY As StringCollection
        Dim FEEDBACKLINK As String
        Dim CLOSINGDATETIME As String
        Dim CLOSING_PRICE As String
        Dim TOTAL_PRICE As String
        Dim ShipHandling As String
        Dim INSURANCE As String
        Dim INSURANCE_OPTION As String
        Dim S_PAYMENT As StringCollection
        Dim PAYMENTINSTRUCTIONS As String
        Dim SELLERUSERNAME As String
        Dim S_FULLNAME As String
        Dim S_STREET1 As String
        Dim S_STREET2 As String
        Dim S_CITY As String
        Dim S_STATE As String
        Dim S_ZIPCODE As String
        Dim S_COUNTRY As String
        Dim S_EMAIL As String
        Dim S_PHONE As String
        Dim SALESRECORDNUMBER As String
        Dim SHIPPEDDATE As String
        Dim TXTABLE As String
        Dim PAYNOWLINK As String
        Dim TRACKSHIPMENTLINK As String
        Dim SHIPPING_OPTIONS As String
        Dim SELLERINVOICENUMBER As String
        Dim TOTALVATAMOUNT As String
        Dim BUYER_NOTE As String
        Dim OTHER_FEES As Object
    End Structure
    ''' <summary>
    ''' Fills the placeholders in intext from selling data fetched through cGetMyeBaySelling with
    ''' this class's Context. With OrderId given, it uses the entry whose Order has that id;
    ''' otherwise it uses the entry whose Transaction has the given item and transaction ids. Only
    ''' an order match fills AutoText. A transaction match or no match leaves every field at its
    ''' default, so the four collection tokens become "" and the other fields stay Nothing.
    ''' </summary>
    Sub ReplaceText2(ByRef intext As String, ByVal itemid As String, ByVal transactionid As String, Optional ByVal OrderId As String = "")
        Dim AutoText As New AutoTextType
        Dim le As New cGetMyeBaySelling
        le.Context = Me.Context

        Dim it As Integer
        Dim c As cGetMyeBaySelling.SellingReturnType = le.ReturnMyeBaySelling(1)
        Dim x As OrderTransactionType
        Dim B As Boolean

        Dim myorder As Boolean = False
        ' it counts the entries already passed, so after Exit For it is the index of the matching
        ' entry. It is read only when B is True.
        it = 0
        B = False
        myorder = False
        ' The array is searched in order and the first match wins.
        For Each x In c.Sold.OrderTransactionArray
            ' In order mode, entries without an Order are skipped; in item mode, entries without a
            ' Transaction are skipped. This lets one mixed array be searched either way.
            If OrderId <> "" Then
                If Not x.Order Is Nothing Then
                    If x.Order.OrderID = OrderId Then
                        myorder = True
                        B = True
                        Exit For
                    End If
                End If
            Else
                If Not x.Transaction Is Nothing Then
                    If x.Transaction.Item.ItemID = itemid And x.Transaction.TransactionID = transactionid Then
                        myorder = False

                        B = True
                        Exit For
                    End If
                End If
            End If
            it = it + 1
        Next
        If B = True Then
            If myorder = True Then

                ' Buyer address fields come from the order's shipping address.
                AutoText.B_CITY = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.CityName
                AutoText.B_COUNTRY = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.Country
                AutoText.B_FULLNAME = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.Name
                AutoText.B_STATE = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.StateOrProvince
                AutoText.B_STREET1 = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.Street1
                AutoText.B_STREET2 = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.Street2
                AutoText.B_ZIPCODE = c.Sold.OrderTransactionArray(it).Order.ShippingAddress.PostalCode
                AutoText.BUYERUSERNAME = c.Sold.OrderTransactionArray(it).Order.BuyerUserID
                ' Amounts are numeric values assigned to String fields, so they become text by
                ' implicit conversion in the current culture.
                AutoText.CLOSING_PRICE = c.Sold.OrderTransactionArray(it).Order.Total.Value 'Of all items
                AutoText.INSURANCE = c.Sold.OrderTransactionArray(it).Order.ShippingDetails.InsuranceFee.Value
                AutoText.INSURANCE_OPTION = c.Sold.OrderTransactionArray(it).Order.ShippingDetails.InsuranceOption.ToString
                AutoText.ITEM_NUM = New StringCollection
                AutoText.TITLE = New StringCollection
                AutoText.QUANTITY = New StringCollection
                ' One entry per transaction in the order, added in array order, so ITEM_NUM, TITLE
                ' and QUANTITY line up by position; two transactions give two entries in each.
                For Each myitem As TransactionType In c.Sold.OrderTransactionArray(it).Order.TransactionArray

                    AutoText.ITEM_NUM.Add(myitem.Item.ItemID)
                    AutoText.TITLE.Add(myitem.Item.Title)
                    AutoText.QUANTITY.Add(myitem.Item.Quantity)
                Next

                AutoText.S_PAYMENT = New StringCollection
                ' Each accepted payment method is stored as its enum name through ToString.
                For Each myPayment As BuyerPaymentMethodCodeType In c.Sold.OrderTransactionArray(it).Order.PaymentMethods
                    AutoText.S_PAYMENT.Add(myPayment.ToString)
                Next

                AutoText.S_EMAIL = c.Sold.OrderTransactionArray(it).Order.SellerEmail
                AutoText.SALESRECORDNUMBER = c.Sold.OrderTransactionArray(it).Order.Total.Value 'Of all items
                AutoText.SELLERINVOICENUMBER = c.Sold.OrderTransactionArray(it).Order.Total.Value 'Of all items
                ' Shipping and handling is derived as Total minus Subtotal, e.g. a total of 27.5
                ' on a subtotal of 20 gives 7.5.
                AutoText.ShipHandling = c.Sold.OrderTransactionArray(it).Order.Total.Value - c.Sold.OrderTransactionArray(it).Order.Subtotal.Value
                AutoText.SHIPPING_OPTIONS = c.Sold.OrderTransactionArray(it).Order.ShippingServiceSelected.ToString
                AutoText.TOTAL_PRICE = c.Sold.OrderTransactionArray(it).Order.Total.Value 'Of all items

                ' Fields with no source in the order are set to "", so their tokens are removed
                ' from the text.
                AutoText.BUYER_NOTE = ""
                AutoText.CLOSINGDATETIME = ""
                AutoText.FEEDBACKLINK = ""
                AutoText.ITEMLINK = ""
                AutoText.OTHER_FEES = ""
                AutoText.PAYMENTINSTRUCTIONS = ""
                AutoText.PAYNOWLINK = ""
                AutoText.TXTABLE = ""
                AutoText.SHIPPEDDATE = ""
                AutoText.TOTALVATAMOUNT = ""

                AutoText.S_CITY = ""
                AutoText.S_COUNTRY = ""
                AutoText.S_FULLNAME = ""
                AutoText.S_PHONE = ""
                AutoText.S_STATE = ""
                AutoText.S_STREET1 = ""
                AutoText.S_STREET2 = ""
                AutoText.S_ZIPCODE = ""
                AutoText.SELLERUSERNAME = ""
            End If
        End If
        'Print out the CHANGE section
        intext = Replace(intext, "{BUYERUSERNAME}", AutoText.BUYERUSERNAME)
        intext = Replace(intext, "{B_FULLNAME}", AutoText.B_FULLNAME)
        intext = Replace(intext, "{B_STREET1}", AutoText.B_STREET1)
        intext = Replace(intext, "{B_STREET2}", AutoText.B_STREET2)
        intext = Replace(intext, "{B_CITY}", AutoText.B_CITY)
        intext = Replace(intext, "{B_STATE}", AutoText.B_STATE)
        intext = Replace(intext, "{B_ZIPCODE}", AutoText.B_ZIPCODE)
        intext = Replace(intext, "{B_COUNTRY}", AutoText.B_COUNTRY)
        ' An order's items, titles, quantities and payment methods are listed with commas between them.
        intext = Replace(intext, "{ITEM#}", If(AutoText.ITEM_NUM Is Nothing, "", Join(AutoText.ITEM_NUM.ToArray, ", ")))

        intext = Replace(intext, "{TITLE}", If(AutoText.TITLE Is Nothing, "", Join(AutoText.TITLE.ToArray, ", ")))
        intext = Replace(intext, "{ITEMLINK}", AutoText.ITEMLINK)
        intext = Replace(intext, "{QUANTITY}", If(AutoText.QUANTITY Is Nothing, "", Join(AutoText.QUANTITY.ToArray, ", ")))
        intext = Replace(intext, "{FEEDBACKLINK}", AutoText.FEEDBACKLINK)
        intext = Replace(intext, "{CLOSINGDATETIME}", AutoText.CLOSINGDATETIME)

        intext = Replace(intext, "{CLOSING$}", AutoText.CLOSING_PRICE)
        intext = Replace(intext, "{TOTAL$}", AutoText.TOTAL_PRICE)
        intext = Replace(intext, "{S&H}", AutoText.ShipHandling)
        intext = Replace(intext, "{INSURANCE}", AutoText.INSURANCE)
        intext = Replace(intext, "{INSURANCE_OPTION}", AutoText.INSURANCE_OPTION)

        intext = Replace(intext, "{S_PAYMENT}", If(AutoText.S_PAYMENT Is Nothing, "", Join(AutoText.S_PAYMENT.ToArray, ", ")))
        intext = Replace(intext, "{PAYMENTINSTRUCTIONS}", AutoText.PAYMENTINSTRUCTIONS)

        intext = Replace(intext, "{SELLERUSERNAME}", AutoText.SELLERUSERNAME)
        intext = Replace(intext, "{S_FULLNAME}", AutoText.S_FULLNAME)
        intext = Replace(intext, "{S_STREET1}", AutoText.S_STREET1)
        intext = Replace(intext, "{S_STREET2}", AutoText.S_STREET2)
        intext = Replace(intext, "{S_CITY}", AutoText.S_CITY)
        intext = Replace(intext, "{S_STATE}", AutoText.S_STATE)
        intext = Replace(intext, "{S_ZIPCODE}", AutoText.S_ZIPCODE)
        intext = Replace(intext, "{S_COUNTRY}", AutoText.S_COUNTRY)
        intext = Replace(intext, "{S_EMAIL}", AutoText.S_EMAIL)
        intext = Replace(intext, "{S_PHONE}", AutoText.S_PHONE)

        intext = Replace(intext, "{SALESRECORDNUMBER}", AutoText.SALESRECORDNUMBER)
        intext = Replace(intext, "{SHIPPEDDATE}", AutoText.SHIPPEDDATE)
        intext = Replace(intext, "{TXTABLE}", AutoText.TXTABLE)
        intext = Replace(intext, "{PAYNOWLINK}", AutoText.PAYNOWLINK)
        intext = Replace(intext, "{TRACKSHIPMENTLINK}", AutoText.TRACKSHIPMENTLINK)
        intext = Replace(intext, "{SHIPPING_OPTIONS}", AutoText.SHIPPING_OPTIONS)
        intext = Replace(intext, "{SELLERINVOICENUMBER}", AutoText.SELLERINVOICENUMBER)
        intext = Replace(intext, "{TOTALVATAMOUNT}", AutoText.TOTALVATAMOUNT)
        intext = Replace(intext, "{BUYER_NOTE}", AutoText.BUYER_NOTE)
        ' OTHER_FEES is declared as Object, so it is converted to String when passed to Replace;
        ' here it holds "" after an order match and Nothing otherwise.
        intext = Replace(intext, "{OTHER_FEES}", AutoText.OTHER_FEES)
    End Sub
End Class
