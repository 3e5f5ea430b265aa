Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Selling: a listing sent through cAddItem, read back by cSellingStatus, then bought or ended unsold.
Public Class SellingTests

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
        Dim ctx As ApiContext = NewSeller("selling", SiteCodeType.UK)
        Dim out As cAddItem.AddItemOut = NewListing(ctx, "Silver penny 1902").listItemAS()
        Assert.Null(out.ErrorString)
        Assert.NotEqual("", out.ItemID)

        Dim ss As New cSellingStatus
        ss.Context = ctx
        ss.GetSelling(Nothing)
        Assert.Equal("Silver penny 1902", Scalar("Select Title from Listings where ListingId=?", out.ItemID))
    End Sub

    ' A value of the program's database, the values given as ? parameters.
    Friend Shared Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = [Global].cnn
        cmd.CommandText = sql
        For Each v As Object In values
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, v))
        Next
        Dim rs As ADODB.Recordset = cmd.Execute()
        Scalar = rs.Fields(0).Value
        rs.Close()
    End Function

    ' The seller's single item, listed through the program and seen by a poll (the main window's timer) while live.
    Private Shared Function ListedAndPolled(ByVal ctx As ApiContext) As String
        Dim id As String = NewListing(ctx, "Brass button").listItemAS().ItemID
        Call New cProThreads With {.context = ctx}.t_GetSellingStatus(Nothing)
        Assert.Equal(1, New cSellingCalls().GetCurrentlySellingCount())
        Return id
    End Function

    <Fact>
    Public Sub ABoughtItemLeavesTheSellingViewForTheSoldView()
        Dim ctx As ApiContext = NewSeller("selling", SiteCodeType.UK)
        Dim id As String = ListedAndPolled(ctx)
        StandIn.AddPurchase(id, "buyer1")

        ' The Selling view's Refresh: the site's active list is now empty, so the item is no longer for sale.
        Call New cSellingStatus With {.Context = ctx}.GetSelling(Nothing)
        Assert.Equal(0, New cSellingCalls().GetCurrentlySellingCount())
        Dim rs As ADODB.Recordset = New cSellingCalls().GetSoldAwaitingPayment()
        Assert.Equal(1, rs.RecordCount)
        Assert.Equal(id, rs.Fields("Listings.ListingID").Value)
        Assert.Equal("buyer1", rs.Fields("BuyerUserID").Value)
        Assert.Equal(4.5, CDbl(rs.Fields("FinalPrice").Value))
        rs.Close()
    End Sub

    ' The status panel's count of items for sale, on a machine whose dates are written with dots (German).
    <Fact>
    Public Sub TheCountOfItemsForSaleHoldsWhereDatesAreWrittenWithDots()
        ListedAndPolled(NewSeller("selling", SiteCodeType.UK))
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Equal(1, New GetSellerTransactions().GetNumberSelling())
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    <Fact>
    Public Sub AnItemThatEndsUnsoldShowsAtTheUnsoldViewsRefresh()
        Dim ctx As ApiContext = NewSeller("selling", SiteCodeType.UK)
        Dim id As String = ListedAndPolled(ctx)
        StandIn.SetEndTime(id, DateTime.UtcNow.AddMinutes(-1))

        ' Before the next poll, the seller opens the Unsold view ("Last 30 Days") and clicks Refresh.
        Using frm As New frmProUnsold
            frm.Show()
            Assert.Equal(0, frm.TableModel1.Rows.Count)
            frm.tsbRefresh.PerformClick()
            Assert.Equal(1, frm.TableModel1.Rows.Count)
            Assert.Equal("Brass button", frm.TableModel1(0, 3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AListingWithNoTitleIsRefused()
        Dim ctx As ApiContext = NewSeller("selling", SiteCodeType.UK)
        Dim add As cAddItem = NewListing(ctx, "")
        Assert.Equal("A title is required.", add.verifyItemAS().ErrorString)
        Dim out As cAddItem.AddItemOut = add.listItemAS()
        Assert.Equal("ERROR:A title is required.", out.ErrorString)
        Assert.Null(out.ItemID)
        Assert.Equal(0, CInt(cDatabase.GetScalar("Select count(*) from ListingFees")))
    End Sub

    <Fact>
    Public Sub ASavedListingLoadsBackAsTheScheduleRunLoadsIt()
        Dim ctx As ApiContext = NewSeller("selling", SiteCodeType.UK)
        Dim add As cAddItem = NewListing(ctx, "Bronze medal")
        ' The rest that Save Item fills.
        With add.addItem.Item
            .PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
            .SubTitle = ""
            .Location = "Leeds"
            .RegionID = "0"
            .PayPalEmailAddress = "seller1@example.com"
            .SKU = ""
        End With
        add.saveListing(True, True)
        Dim saved As Integer = CInt(cDatabase.GetScalar("Select max(intSavedListingId) from tblSavedListings"))
        ' cScheduledListings lists a due saved listing only when this load succeeds.
        Dim load As New cAddItem With {.Context = ctx}
        Assert.True(load.loadListingAS(saved, True))
        Assert.Equal("Bronze medal", load.addItem.Item.Title)
    End Sub

End Class
