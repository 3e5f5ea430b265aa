Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
''' <summary>
''' The site's item search for Buying > Search. Context must be set before calling. Each call asks
''' for pages of m_entriesperpage items from the given page on: every page when ReturnAllResults
''' is True, else at most MaxPages of them.
''' </summary>
Public Class cGetSearchResults
    Public Context As ApiContext
    Public m_entriesperpage As Integer = 100
    Public ReturnAllResults As Boolean = True
    Public MaxPages As Integer = 1

    ''' <summary>
    ''' Items(0 to NoResults-1) are the items returned; TotalNumEntries counts every match on the
    ''' site, on all pages.
    ''' </summary>
    Public Structure ResultsType
        Dim NoResults As Integer
        Dim TotalNumEntries As Integer
        Dim Items As SearchResultItemTypeCollection
    End Structure

    ''' <summary>
    ''' The prices apply only with PriceRange; a PriceTo of 0 leaves the top open. Category 0 is
    ''' all categories.
    ''' </summary>
    Public Structure SearchType
        Dim PriceRange As Boolean
        Dim PriceFrom As Single
        Dim PriceTo As Single
        Dim Category As Integer
        Dim SearchDescription As Boolean
        Dim BuyItNow As Boolean
        Dim PaypalOnly As Boolean
        Dim GetItFast As Boolean
        Dim SearchSortOrder As SearchSortOrderCodeType
    End Structure

    Public Function GetSearchResults(ByVal Query As String, ByVal SearchDescription As Boolean, ByVal BuyItNow As Boolean, ByVal PriceRange As Boolean, _
            ByVal PriceFrom As Single, ByVal PriceTo As Single, ByVal Category As String, ByVal SortOrder As SearchSortOrderCodeType, _
            ByVal ModTimeFrom As Date, ByVal UseModTime As Boolean, ByVal PageNumber As Integer) As ResultsType

        Dim sType As SearchType
        sType.SearchDescription = SearchDescription
        sType.BuyItNow = BuyItNow
        sType.PriceRange = PriceRange
        sType.PriceFrom = PriceFrom
        sType.PriceTo = PriceTo
        If IsNumeric(Category) Then sType.Category = CInt(Category)
        sType.SearchSortOrder = SortOrder
        Return GetSearchResults2(Query, sType, ModTimeFrom, UseModTime, PageNumber)
    End Function

    ''' <summary>
    ''' ModTimeFrom is sent only with UseModTime, so that a refresh gets just the listings changed
    ''' since then. When the call throws, the error is shown and the results gathered so far are
    ''' returned.
    ''' </summary>
    Public Function GetSearchResults2(ByVal Query As String, ByVal sType As SearchType, ByVal ModTimeFrom As Date, ByVal UseModTime As Boolean, ByVal PageNumber As Integer) As ResultsType

        Dim res As ResultsType
        res.Items = New SearchResultItemTypeCollection
        If PageNumber < 1 Then PageNumber = 1
        Try
            Dim apiCall As GetSearchResultsCall = New GetSearchResultsCall(Context)
            apiCall.Query = Query
            If sType.Category > 0 Then apiCall.CategoryID = sType.Category.ToString
            If sType.PriceRange Then
                apiCall.PriceRangeFilter = New PriceRangeFilterType
                apiCall.PriceRangeFilter.MinPrice = New AmountType
                apiCall.PriceRangeFilter.MinPrice.Value = sType.PriceFrom
                apiCall.PriceRangeFilter.MaxPrice = New AmountType
                apiCall.PriceRangeFilter.MaxPrice.Value = sType.PriceTo
            End If
            apiCall.SearchFlags = New SearchFlagsCodeTypeCollection
            If sType.SearchDescription Then apiCall.SearchFlags.Add(SearchFlagsCodeType.SearchInDescription)
            If sType.PaypalOnly Then apiCall.SearchFlags.Add(SearchFlagsCodeType.PayPalBuyerPaymentOption)
            If sType.GetItFast Then apiCall.SearchFlags.Add(SearchFlagsCodeType.GetItFastListingsOnly)
            If sType.BuyItNow Then apiCall.ItemTypeFilter = ItemTypeFilterCodeType.FixedPricedItem
            apiCall.Order = sType.SearchSortOrder
            If UseModTime Then apiCall.ModTimeFrom = ModTimeFrom

            apiCall.Pagination = New PaginationType
            apiCall.Pagination.EntriesPerPage = m_entriesperpage
            Dim NumPages As Integer = 0
            Do
                apiCall.Pagination.PageNumber = PageNumber + NumPages
                apiCall.GetSearchResults()
                For Each r As SearchResultItemType In apiCall.SearchResultItemArray
                    res.Items.Add(r)
                Next
                res.TotalNumEntries = apiCall.PaginationResult.TotalNumberOfEntries
                NumPages += 1
            Loop While apiCall.HasMoreItems And (ReturnAllResults Or NumPages < MaxPages)
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cGetSearchResults.GetSearchResults", MsgBox2.MsgType.APIError)
        End Try
        res.NoResults = res.Items.Count
        Return res

    End Function
End Class
