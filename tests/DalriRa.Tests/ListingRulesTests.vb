' The listing rules that the listing screens and the saved items rest on.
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
    Public Sub DatesAreWrittenForTheDatabaseInTwentyFourHourTime()
        Assert.Equal("2026-03-05 17:04:09", modProSelling.DateToDB(New Date(2026, 3, 5, 17, 4, 9)))
    End Sub

End Class
