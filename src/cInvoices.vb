''' <summary>
''' Stores and loads per-user invoice and shipping-label settings in the Invoices table, and picks
''' the printer for invoices. InvoiceDetailsType carries the settings between callers and the table.
''' SaveInvoiceDetails writes them into the user's row, creating the row if needed, and
''' GetInvoiceDetails fills the same structure back, using defaults when the user has no row. The
''' six PersonalMessage columns map to collection items 1 to 6.
''' </summary>
Public Class cInvoices

    Public Structure InvoiceDetailsType
        Dim UserId As Long
        Dim UseLogoOnInvoice As Boolean
        Dim UseShopLogoOnInvoice As Boolean
        Dim LogoPath As String
        Dim AddPhoneNumberToLabel As Boolean
        Dim SellerWebsiteURL As String
        Dim AddBuyerEmailToInvoice As Boolean
        Dim AddBuyerPhoneToInvoice As Boolean
        Dim AddBuyerPhoneToLabel As Boolean
        Dim ShowGalleryImage As Boolean
        ''' <summary>
        ''' This is a one-based Collection, so saving reads items 1 to 6 and loading fills exactly
        ''' six.
        ''' </summary>
        Dim PersonalMessage As Collection
    End Structure

    Public Function GetInvoicePrinter() As String
        'gets the invoice printer (receipt printer)

        Dim db As New cDatabase
        Dim s As String
        s = db.GetScalar("Select InvoicePrinterName from SiteInfo")
        ' When SiteInfo yields no printer name, the default printer from cPrinters is used
        ' instead.
        If s Is Nothing Then
            Dim p As New cPrinters
            s = p.GetDefaultPrinter
            p = Nothing
        End If
        Return s
    End Function

    Public Function SaveInvoiceDetails(ByVal InvoiceDetails As InvoiceDetailsType) As Integer
        Dim db As cDatabase
        db = New cDatabase

        db.UpdateInit()
        db.UpdateAdd("AddBuyerEmailToInvoice", InvoiceDetails.AddBuyerEmailToInvoice)
        db.UpdateAdd("AddBuyerPhoneToInvoice", InvoiceDetails.AddBuyerPhoneToInvoice)
        db.UpdateAdd("AddBuyerPhoneToLabel", InvoiceDetails.AddBuyerPhoneToLabel)
        ' The structure field AddPhoneNumberToLabel is stored in column AddPhoneToLabel, and
        ' loading maps it back the same way.
        db.UpdateAdd("AddPhoneToLabel", InvoiceDetails.AddPhoneNumberToLabel)
        db.UpdateAdd("LogoPath", InvoiceDetails.LogoPath)
        db.UpdateAdd("SellerWebsiteURL", InvoiceDetails.SellerWebsiteURL)
        db.UpdateAdd("ShowGalleryImage", InvoiceDetails.ShowGalleryImage)
        db.UpdateAdd("UseLogoOnInvoice", InvoiceDetails.UseLogoOnInvoice)
        db.UpdateAdd("UseShopLogoOnInvoice", InvoiceDetails.UseShopLogoOnInvoice)
        db.UpdateAdd("UserId", InvoiceDetails.UserId)

        ' Item(i) throws if PersonalMessage holds fewer than six items, so all six must be filled
        ' before saving.
        For i As Integer = 1 To 6
            db.UpdateAdd("PersonalMessage" & i.ToString, InvoiceDetails.PersonalMessage.Item(i).ToString)
        Next

        ' This updates the row matching UserId or creates one, and returns the affected-row count
        ' from the write result.
        Return db.UpdateOrCreateWrite("Invoices", "UserId=" & InvoiceDetails.UserId).RecordsAffected

    End Function
    Public Function GetInvoiceDetails(ByVal UserId As Long) As InvoiceDetailsType
        Dim rs As New ADODB.Recordset()
        rs.ActiveConnection = cnn
        rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

        Dim SQL As String
        SQL = "Select * from Invoices where UserId=" & UserId

        rs.Open(SQL)

        ' Defaults are set first, so a user with no Invoices row gets every option off, empty text
        ' and an empty message collection.
        With GetInvoiceDetails
            .AddBuyerEmailToInvoice = False
            .AddBuyerPhoneToInvoice = False
            .AddBuyerPhoneToLabel = False
            .AddPhoneNumberToLabel = False
            .LogoPath = ""
            .PersonalMessage = New Collection
            .SellerWebsiteURL = ""
            .ShowGalleryImage = False
            .UseLogoOnInvoice = False
            .UseShopLogoOnInvoice = False
            .UserId = UserId
        End With


        Try
        If Not rs.EOF Then
            With GetInvoiceDetails
                .UserId = UserId
                .AddBuyerEmailToInvoice = rs.Fields("AddBuyerEmailToInvoice").Value
                .AddBuyerPhoneToInvoice = rs.Fields("AddBuyerPhoneToInvoice").Value
                .AddBuyerPhoneToLabel = rs.Fields("AddBuyerPhoneToLabel").Value
                .AddPhoneNumberToLabel = rs.Fields("AddPhoneToLabel").Value
                .LogoPath = rs.Fields("LogoPath").Value
                .SellerWebsiteURL = rs.Fields("SellerWebsiteURL").Value
                .ShowGalleryImage = rs.Fields("ShowGalleryImage").Value
                .UseLogoOnInvoice = rs.Fields("UseLogoOnInvoice").Value
                .UseShopLogoOnInvoice = rs.Fields("UseShopLogoOnInvoice").Value
                ' This replaces the default collection so the messages land at items 1 to 6 in
                ' column order.
                .PersonalMessage = New Collection
                For n As Integer = 1 To 6
                    .PersonalMessage.Add(modProSelling.DisplayString(rs.Fields("PersonalMessage" & n.ToString).Value))
                Next
            End With
        End If
        Finally
            ' The recordset is closed even when a field read or conversion throws, such as a Null
            ' value in a Boolean column.
            rs.Close()
        End Try
    End Function
End Class
