Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Listing: the pictures a listing uploads to the site, and a listed item read back from the site.
Public Class ListingTests

    Private Shared Function Seller() As ApiContext
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "seller1"
        Return ctx
    End Function

    <Fact>
    Public Sub PicturesAreHostedByTheSiteAndAMissingFileFails()
        Dim dir As String = NewDataFolder("listing")
        Dim local As String = IO.Path.Combine(dir, "coin_resized.jpg")
        IO.File.WriteAllBytes(local, New Byte() {1, 2, 3, 4})

        cEPSPictures.Context = Seller()
        Dim hosted As String = New Uri(cEPSPictures.SendFile(local)).LocalPath
        Assert.NotEqual(local, hosted)
        Assert.Equal(New Byte() {1, 2, 3, 4}, IO.File.ReadAllBytes(hosted))

        ' cAddItem falls back to sending the file with the item when the upload throws.
        Assert.Throws(Of ApiException)(Function() cEPSPictures.SendFile(IO.Path.Combine(dir, "missing.jpg")))
    End Sub

    <Fact>
    Public Sub ItemDetailsComeFromTheSiteAndAreKeptInListedItems()
        NewDataFolder("listing")
        Dim it As New ItemType With {.Title = "Silver penny coin", .SubTitle = "Dated 1902", .ListingType = ListingTypeCodeType.Chinese, .ListingDuration = "Days_7", .Quantity = 2, .Currency = CurrencyCodeType.GBP}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 5, .currencyID = CurrencyCodeType.GBP}
        Dim id As String = StandIn.AddListing("seller1", it)

        Dim details As New GetItemDetails
        details.Context = Seller()
        details.itemid = id
        Dim info As GetItemDetails.GetItemType = details.GetItemInfo
        Assert.Equal("Dated 1902", info.Subtitle)
        Assert.Equal(5, info.StartPrice)
        Assert.Equal(7, info.Duration)
        Assert.Equal(2, info.Quantity)

        ' The first lookup asks the site and writes ListedItems; without a context only that row answers.
        cItemInfo.Context = Seller()
        Assert.Equal("Silver penny coin", cItemInfo.GetItemInfo(id).iTitle)
        cItemInfo.Context = Nothing
        cContext.Context = Nothing
        Assert.Equal("Dated 1902", cItemInfo.GetItemInfo(id).iSubTitle)
        Assert.Equal("Silver penny coin", GetItemDetails.GetItemTitle(id))
        Assert.Equal("", GetItemDetails.GetItemTitle("999"))
    End Sub

    <Fact>
    Public Sub AListingWithTwoPicturesIsVerifiedAndListedWithTheirUrls()
        Dim dir As String = NewDataFolder("listing")
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("TemplateId", 7)
        db.UpdateAdd("TemplateString", "<html><body><h1>{AUCTION_TITLE}</h1>{MP_TEXT}{IMAGE_GALLERY}</body></html>")
        db.CreateWrite("Templates", "")
        Dim pics As String = ""
        For Each n As String In {"front", "back"}
            Dim f As String = IO.Path.Combine(dir, n & "_resized.jpg")
            Using b As New Drawing.Bitmap(64, 48)
                b.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            pics &= f & "," & n & ",," & "64,48,0|"
        Next

        ' As frmCreateListing's fillItem fills it, once to verify and once to list.
        Dim fill = Function()
                       Dim it As New cAddItem
                       it.Context = Seller()
                       it.Initialize()
                       it.intUserId = 1
                       it.currentUserName = "seller1"
                       it.intTemplateId = 7
                       it.txtAuctionTitle = "Silver penny coin"
                       it.txtMainDescription = "A fine penny."
                       it.txtPictures = pics
                       With it.addItem.Item
                           .Title = "Silver penny coin"
                           .PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
                           .ListingDuration = "Days_7"
                           .Quantity = 1
                           .Currency = CurrencyCodeType.GBP
                           .StartPrice = New AmountType With {.Value = 5, .currencyID = CurrencyCodeType.GBP}
                           .ShipToLocations = New StringCollection
                           .ShipToLocations.Add("Europe")
                           .ShipToLocations.Add("US")
                       End With
                       Return it
                   End Function
        Assert.Equal(Nothing, fill().verifyItemAS.ErrorString)
        Dim out As cAddItem.AddItemOut = fill().listItemAS
        Assert.Equal(Nothing, out.ErrorString)

        Dim listed As ItemType = New eBay.Service.Call.GetItemCall(Seller()).GetItem(out.ItemID)
        Assert.Equal({"Europe", "US"}, listed.ShipToLocations.Cast(Of String))
        ' The first picture is the site's gallery picture; both hosted pictures stand in the description.
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(dir, "front_resized.jpg")), IO.File.ReadAllBytes(New Uri(listed.PictureDetails.PictureURL(0)).LocalPath))
        Assert.Equal(2, out.Pictures.Length)
        For Each url As String In out.Pictures
            Assert.Contains(url, listed.Description)
        Next
    End Sub

    <Fact>
    Public Sub TemplateCategoriesListOnlyThoseHoldingTemplatesByName()
        NewDataFolder("listing")
        Dim db As New cDatabase
        For Each c As String() In {New String() {"1", "Seasonal"}, New String() {"2", "Plain"}, New String() {"3", "Empty"}}
            db.UpdateInit()
            db.UpdateAdd("CatId", CInt(c(0)))
            db.UpdateAdd("CategoryName", c(1))
            db.CreateWrite("TemplateCategories", "")
        Next
        For Each t As Integer() In {New Integer() {11, 1}, New Integer() {21, 2}, New Integer() {22, 2}}
            db.UpdateInit()
            db.UpdateAdd("TemplateId", t(0))
            db.UpdateAdd("CatId", t(1))
            db.CreateWrite("Templates", "")
        Next

        ' As frmTemplateChooser fills its tree: one slot a category, and a last empty one.
        Dim cats As DalriRaWS.CategoryType() = New cTemplates().GetCategories
        Assert.Equal(3, cats.Length)
        Assert.Equal({"Plain", "Seasonal"}, cats.Take(2).Select(Function(c) c.CategoryName))
        Assert.Equal({2, 1}, cats.Take(2).Select(Function(c) CInt(c.CatId)))
        Assert.Null(cats(2))
    End Sub

    <Fact>
    Public Sub APictureChosenForTheListingIsPreparedInTheUploadFolderUnderItsOwnName()
        Dim f As String = IO.Path.Combine(NewDataFolder("listing"), "coin.jpg")
        Using b As New Drawing.Bitmap(64, 48)
            b.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' As frmSelectPictures' OK prepares each chosen picture; the listing uploads that copy.
        Dim prepared As String = New ProcessFiles().ProcessFileToEbay(f)
        Assert.Equal("c:\DalriRa\UploadImages\coin_resized.jpg", prepared)
        Assert.True(IO.File.Exists(prepared))
    End Sub

    <Fact>
    Public Sub TemplateAdminDrawsTheNewTemplatesThumbnail()
        NewDataFolder("listing")
        Dim frm As New frmTemplateEditor
        frm.Show()
        Try
            GetType(frmTemplateEditor).GetMethod("RenderNewImage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
            Assert.Equal(New Drawing.Size(400, 1172), frm.PictureBox1.Image.Size)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ScheduledItemsListTheUsersSavedListings()
        NewDataFolder("listing")
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("intUserID", 1)
        db.UpdateAdd("bDeleted", False)
        db.UpdateAdd("txtItemTitle", "Gold sovereign")
        db.UpdateAdd("nvListingType", "Chinese")
        db.UpdateAdd("intQuantity", 1)
        db.UpdateAdd("nvListingDuration", "Days_7")
        db.UpdateAdd("decStartPrice", 0.99)
        db.CreateWrite("tblSavedListings", "")
        Dim frm As New frmProScheduleListings
        frm.Show()
        Try
            Assert.Equal(1, frm.XPTable.RowCount)
            Assert.Equal("Gold sovereign", frm.TableModel1(0, 3).Text)
        Finally
            frm.Close()
        End Try
    End Sub

End Class
