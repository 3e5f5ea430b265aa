Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Selling: a listing sent through cAddItem, read back by cSellingStatus, sold, and completed with CompleteSale.
Public Class SellingTests

    ' A fresh data folder: the site's state, the database made from the schema and upgraded by modInitialize's own steps.
    Private Shared Function NewSeller() As ApiContext
        NewDataFolder("selling")
        [Global].CurrentUserName = "seller1"
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "seller1"
        ctx.Site = SiteCodeType.UK
        cContext.Context = ctx
        Return ctx
    End Function

    ' Filled as frmCreateListing.fillItem fills it: one picture, the item's title, category, price and duration.
    Private Shared Function NewListing(ByVal ctx As ApiContext, ByVal title As String) As cAddItem
        Dim pic As String = IO.Path.Combine(IO.Path.GetDirectoryName(StandIn.StatePath), "coin_resized.jpg")
        Using bmp As New Drawing.Bitmap(64, 48)
            bmp.Save(pic, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim add As New cAddItem
        add.Context = ctx
        add.Initialize()
        add.intUserId = [Global].CurrentUserID
        Assert.True(New cTemplates().GetMostPopularTemplates(3))
        add.intTemplateId = cTemplates.GetFirstTemplateId()
        add.txtAuctionTitle = title
        add.txtAuctionDescription = "A penny."
        add.currentUserName = "seller1"
        add.txtPictures = pic & ",coin_resized.jpg,," & "64,48,0|"
        With add.addItem.Item
            .Title = title
            .PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
            .ListingDuration = "Days_7"
            .Currency = CurrencyCodeType.GBP
            .Quantity = 1
            .ListingType = ListingTypeCodeType.FixedPriceItem
            .StartPrice = New AmountType With {.Value = 4.5, .currencyID = CurrencyCodeType.GBP}
        End With
        Return add
    End Function

    <Fact>
    Public Sub AListedItemComesBackIntoListings()
        Dim ctx As ApiContext = NewSeller()
        Dim out As cAddItem.AddItemOut = NewListing(ctx, "Silver penny 1902").listItemAS()
        Assert.Null(out.ErrorString)
        Assert.NotEqual("", out.ItemID)

        Dim ss As New cSellingStatus
        ss.Context = ctx
        ss.GetSelling(Nothing)
        Assert.Equal("Silver penny 1902", cDatabase.GetScalar("Select Title from Listings where ListingId='" & out.ItemID & "'"))
    End Sub

    ' A listing sold on the site: its id, with one purchase by buyer1 added to the site's state.
    Private Shared Function SoldListing() As String
        Dim it As New ItemType With {.Title = "Brass button", .ListingType = ListingTypeCodeType.FixedPriceItem, .ListingDuration = "Days_7", .Quantity = 2, .Currency = CurrencyCodeType.GBP}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 3, .currencyID = CurrencyCodeType.GBP}
        Dim id As String = StandIn.AddListing("seller1", it)
        StandIn.AddPurchase(id, "buyer1")
        Return id
    End Function

    <Fact>
    Public Sub APurchaseComesBackAsASoldItemAwaitingPayment()
        Dim ctx As ApiContext = NewSeller()
        Dim id As String = SoldListing()
        Dim ss As New cSellingStatus
        ss.Context = ctx
        ss.GetSelling(Nothing)

        Dim rs As ADODB.Recordset = New cSellingCalls().GetSoldAwaitingPayment()
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal(id, rs.Fields("Listings.ListingID").Value)
        Assert.Equal("buyer1", rs.Fields("BuyerUserID").Value)
        Assert.Equal(3.0, CDbl(rs.Fields("FinalPrice").Value))
        rs.Close()
        Assert.Equal(0, New cSellingCalls().GetSoldShippedCount())
    End Sub

    <Fact>
    Public Sub CompleteSaleMarksTheSalePaidAndShipped()
        Dim ctx As ApiContext = NewSeller()
        Dim id As String = SoldListing()
        Dim ss As New cSellingStatus
        ss.Context = ctx
        ss.GetSelling(Nothing)
        Dim trans As String = cDatabase.GetScalar("Select TransactionId from Winners where ListingId='" & id & "'")

        ' As frmProSold sends it: the item and transaction of the row, both flags set.
        Dim cs As New CompleteSale
        cs.Context = ctx
        Dim st As CompleteSale.UpdateStatusType
        st.Paid = True
        st.Shipped = True
        Assert.True(cs.CompleteSale(id, trans, st))
        ss.GetSelling(Nothing)

        Dim rs As ADODB.Recordset = New cSellingCalls().GetSoldShipped()
        Assert.Equal(1, rs.RecordCount)
        Assert.True(CBool(rs.Fields("Winners.PaidTimeSpecified").Value))
        Assert.Equal("CheckoutComplete", rs.Fields("CheckoutStatus").Value)
        rs.Close()
        Assert.Equal(0, New cSellingCalls().GetSoldAwaitingPaymentCount())
        ' An unknown transaction is refused and reported as False.
        Assert.False(cs.CompleteSale(id, "999", st))
    End Sub

    <Fact>
    Public Sub AListingWithNoTitleIsRefused()
        Dim ctx As ApiContext = NewSeller()
        Dim add As cAddItem = NewListing(ctx, "")
        Assert.Equal("A title is required.", add.verifyItemAS().ErrorString)
        Dim out As cAddItem.AddItemOut = add.listItemAS()
        Assert.Equal("ERROR:A title is required.", out.ErrorString)
        Assert.Null(out.ItemID)
        Assert.Equal(0, CInt(cDatabase.GetScalar("Select count(*) from ListingFees")))
    End Sub

End Class
