Imports System.Windows.Forms
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Buying > Search: the site's search as frmSearch asks for it, and watching a found item.
Public Class SearchTests

    Private Shared Function Listing(ByVal title As String, ByVal category As String, ByVal price As Double, ByVal type As ListingTypeCodeType) As String
        Dim it As New ItemType With {.Title = title, .ListingType = type, .ListingDuration = "Days_7", .Quantity = 1, .Currency = CurrencyCodeType.GBP}
        it.PrimaryCategory = New CategoryType With {.CategoryID = category}
        it.StartPrice = New AmountType With {.Value = price, .currencyID = CurrencyCodeType.GBP}
        Return StandIn.AddListing("seller1", it)
    End Function

    <Fact>
    Public Sub SearchFindsByWordsPriceAndCategoryPagesAndWatches()
        Dim dir As String = NewDataFolder("search")

        Dim penny As String = Listing("Silver penny coin", "1001", 5, ListingTypeCodeType.Chinese)
        Dim gold As String = Listing("Gold proof coin", "1001", 50, ListingTypeCodeType.FixedPriceItem)
        Dim camera As String = Listing("Digital camera with lens", "2002", 30, ListingTypeCodeType.FixedPriceItem)
        Listing("Mint coin set", "1001", 12, ListingTypeCodeType.Chinese)

        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "buyer1"
        Dim cgs As New cGetSearchResults
        cgs.Context = ctx
        cgs.m_entriesperpage = 2
        cgs.ReturnAllResults = False
        cgs.MaxPages = 1
        Dim sType As cGetSearchResults.SearchType
        sType.SearchSortOrder = SearchSortOrderCodeType.SortByCurrentBidAsc

        ' Words: three coins on two pages of two, cheapest first.
        Dim res As cGetSearchResults.ResultsType = cgs.GetSearchResults2("coin", sType, Now, False, 1)
        Assert.Equal(3, res.TotalNumEntries)
        Assert.Equal(2, res.NoResults)
        Assert.Equal(penny, res.Items(0).Item.ItemID)
        res = cgs.GetSearchResults2("coin", sType, Now, False, 2)
        Assert.Equal(1, res.NoResults)
        Assert.Equal(gold, res.Items(0).Item.ItemID)

        ' Price range.
        sType.PriceRange = True
        sType.PriceFrom = 10
        sType.PriceTo = 40
        res = cgs.GetSearchResults2("", sType, Now, False, 1)
        Assert.Equal(2, res.TotalNumEntries)
        Assert.DoesNotContain(res.Items, Function(r) r.Item.ItemID = penny Or r.Item.ItemID = gold)

        ' A top-level category takes in its subcategories.
        sType.PriceRange = False
        sType.Category = 2000
        res = cgs.GetSearchResults2("", sType, Now, False, 1)
        Assert.Equal(1, res.NoResults)
        Assert.Equal(camera, res.Items(0).Item.ItemID)

        ' Watching a found item, as the Watch column and the Add To Watch List button do.
        cWatchList.AddItemToWatchList(camera)
        Dim th As New cProThreads
        th.context = ctx
        th.t_ProcessWatchList(Nothing)
        Assert.True(cWatchList.IsInWatchList(camera))
        Dim buying As New eBay.Service.Call.GetMyeBayBuyingCall(ctx)
        buying.GetMyeBayBuying()
        Assert.Equal(camera, buying.WatchListReturn.ItemArray(0).ItemID)
    End Sub

    ' A watch the site refuses (an item number it does not know) is not kept as watched.
    <Fact>
    Public Sub AWatchTheSiteRefusesIsNotKeptAsWatched()
        NewDataFolder("search")
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "buyer1"
        cWatchList.AddItemToWatchList("999")
        Call New cProThreads With {.context = ctx}.t_ProcessWatchList(Nothing)
        Assert.False(cWatchList.IsInWatchList("999"))
    End Sub

    ' The item window of a watched Buy It Now item: its price, shown once with the currency sign.
    <Fact>
    Public Sub AWatchedBuyItNowItemShowsItsPriceInTheItemWindow()
        NewDataFolder("search")
        Dim gold As String = Listing("Gold proof coin", "1001", 50, ListingTypeCodeType.FixedPriceItem)
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "buyer1"
        cContext.Context = ctx
        cWatchList.AddItemToWatchList(gold)
        Dim th As New cProThreads
        th.context = ctx
        th.t_ProcessWatchList(Nothing)
        th.t_GetBuying(Nothing)
        Dim details As cGetItemDetails.ItemDetailsType = cGetItemDetails.GetItemDetails(gold)
        Assert.Equal(details.CurrentPrice, details.BuyItNowPrice)
        Assert.EndsWith("50.00", details.BuyItNowPrice)
    End Sub

    ' The Search screen as Buying > Search opens it for buyer1 after the first start's category download, in its
    ' Grid view, with the search text typed in.
    Private Shared Function OpenSearchGrid(ByVal text As String) As frmSearch
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "buyer1"
        cContext.Context = ctx
        Assert.True(New cUpdateCategories With {.Context = ctx}.UpdateCategories())
        Dim frm As New frmSearch With {.Context = ctx}
        frm.Show()
        frm.radGrid.Checked = True
        frm.cmbPreviousSearches.Text = text
        Return frm
    End Function

    Private Shared Sub Click(ByVal frm As frmSearch, ByVal handler As String)
        GetType(frmSearch).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
    End Sub

    ' Previous on the first page and Next on the last page leave the page shown.
    <Fact>
    Public Sub PagingPastTheFirstOrLastPageKeepsTheResultsShown()
        NewDataFolder("search")
        Listing("Silver penny coin", "1001", 5, ListingTypeCodeType.Chinese)
        Listing("Gold proof coin", "1001", 50, ListingTypeCodeType.FixedPriceItem)
        Dim frm As frmSearch = OpenSearchGrid("coin")
        Try
            Click(frm, "SearchButton_Click")
            Assert.Equal(2, frm.TableModel1.Rows.Count)
            Click(frm, "btnPreviousPage_Click")
            Assert.Equal(2, frm.TableModel1.Rows.Count)
            Click(frm, "btnNextPage_Click")
            Assert.Equal(2, frm.TableModel1.Rows.Count)
        Finally
            frm.Close()
        End Try
    End Sub

    ' A new search clicked while the grid is still filling (the fill lets clicks through) shows only its own results.
    <Fact>
    Public Sub ASearchStartedWhileTheGridFillsShowsOnlyItsOwnResults()
        NewDataFolder("search")
        Listing("Silver penny coin", "1001", 5, ListingTypeCodeType.Chinese)
        Listing("Gold proof coin", "1001", 50, ListingTypeCodeType.FixedPriceItem)
        Dim camera As String = Listing("Digital camera with lens", "2002", 30, ListingTypeCodeType.FixedPriceItem)
        Dim frm As frmSearch = OpenSearchGrid("coin")
        ' The second search starts when the first fill shows its match count, before its rows: the point
        ' where a click let through by the fill's DoEvents would run it, but without waiting on a timer.
        Dim started As Boolean = False
        AddHandler frm.lblNumMatches.TextChanged, Sub()
                                                      If started Then Return
                                                      started = True
                                                      frm.cmbPreviousSearches.Text = "camera"
                                                      Click(frm, "SearchButton_Click")
                                                  End Sub
        Try
            Click(frm, "SearchButton_Click")
            Assert.True(started)
            Assert.Equal({camera}, Enumerable.Range(0, frm.TableModel1.Rows.Count).Select(Function(r) frm.TableModel1(r, 7).Text))
        Finally
            frm.Close()
        End Try
    End Sub

    ' The tiles' countdown: each unit keeps only what is left after the larger ones.
    <Fact>
    Public Sub TimeLeftSplitsIntoDaysHoursMinutesAndSeconds()
        Assert.Equal("1d 2h 3m 4s", mTimingFunctions.SecsToString(86400 + 2 * 3600 + 3 * 60 + 4))
    End Sub

End Class
