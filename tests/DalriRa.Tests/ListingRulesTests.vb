' The listing rules that the listing screens, their pictures and the saved items rest on.
Public Class ListingRulesTests

    <Fact>
    Public Sub DurationConvertsBetweenSiteCodesAndDays()
        Assert.Equal("7", ListItem.ConvertDurationTypeToExternal("Days_7"))
        Assert.Equal("0", ListItem.ConvertDurationTypeToExternal("GTC"))
        Assert.Equal("0", ListItem.ConvertDurationTypeToExternal("Days_x"))
        Assert.Equal("Days_10", ListItem.ConvertDurationTypeToInternal("10"))
        Assert.Equal("GTC", ListItem.ConvertDurationTypeToInternal("0"))
        Assert.Throws(Of InvalidCastException)(Function() ListItem.ConvertDurationTypeToInternal(""))
    End Sub

    <Fact>
    Public Sub SavedDaysBecomeTheSitesDurationAndAnythingElseUntilCancelled()
        Assert.Equal("Days_7", [Global].getListingDurationFromDays("7"))
        Assert.Equal("GTC", [Global].getListingDurationFromDays("0"))
        Assert.Equal("GTC", [Global].getListingDurationFromDays("GTC"))
        Assert.Equal("GTC", [Global].getListingDurationFromDays("week"))
    End Sub

    <Fact>
    Public Sub ListingTypeMapsOnlyAuctionAndFixedPrice()
        Assert.Equal("Auction", ListItem.ConvertListingTypeToExternal("Chinese"))
        Assert.Equal("FixedPriceItem", ListItem.ConvertListingTypeToInternal("Fixed Price"))
        Assert.Equal("", ListItem.ConvertListingTypeToExternal("Dutch"))
        Assert.Equal("", ListItem.ConvertListingTypeToInternal("Store"))
    End Sub

    <Fact>
    Public Sub APictureWithoutAResolutionGetsItsThumbnail()
        ' Mono writes this JPEG with no dots-per-inch value, as many tools do, and reads its resolution as 0.
        Dim f As String = IO.Path.Combine(IO.Path.GetTempPath(), "dalrira-nodpi-" & Guid.NewGuid.ToString("N") & ".jpg")
        Using b As New Drawing.Bitmap(400, 300)
            b.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' As Choose Pictures lists a folder of one picture and asks for its thumbnail.
        [Global].FileArray = New [Global].OriginalType(1) {}
        [Global].FileArray(0).Filename = f
        [Global].FileCount = 1
        [Global].Newpicarray = New Drawing.Image(1) {}
        Dim thumb As Drawing.Image = [Global].PicArray(0)
        Assert.Equal(1, [Global].FileCount)
        Assert.Equal(New Drawing.Size(96, 72), thumb.Size)
    End Sub

    <Fact>
    Public Sub DatesAreWrittenForTheDatabaseInTwentyFourHourTime()
        Assert.Equal("2026-03-05 17:04:09", modProSelling.DateToDB(New Date(2026, 3, 5, 17, 4, 9)))
    End Sub

End Class
