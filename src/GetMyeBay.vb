''' <summary>
''' Defines the shapes for a My eBay summary: four item lists (watched, bid on, won and lost)
''' gathered in MyEbayType with an error string, and GetMyEbay, which takes one sort order per list
''' and returns a MyEbayType.
''' </summary>
Public Class GetMyeBay
    Public Context As eBay.Service.Core.Sdk.ApiContext
    Private MyeBay As MyEbayType
    ''' <summary>
    ''' Watch, bid, won and lost entries share the same fields: price as a Single with the currency
    ''' as an integer code, end time, and the time left as text.
    ''' </summary>
    Public Structure WatchType
        Dim itemid As String
        Dim Title As String
        Dim CurrentPrice As Single
        Dim CurrentPriceCurrency As Integer
        Dim BidCount As Integer
        Dim EndTime As DateTime
        Dim TimeDiff As String
    End Structure
    Public Structure BidType
        Dim itemid As String
        Dim Title As String
        Dim CurrentPrice As Single
        Dim CurrentPriceCurrency As Integer
        Dim BidCount As Integer
        Dim EndTime As DateTime
        Dim TimeDiff As String
    End Structure
    Public Structure WonType
        Dim itemid As String
        Dim Title As String
        Dim CurrentPrice As Single
        Dim CurrentPriceCurrency As Integer
        Dim BidCount As Integer
        Dim EndTime As DateTime
        Dim TimeDiff As String
    End Structure
    Public Structure LostType
        Dim itemid As String
        Dim Title As String
        Dim CurrentPrice As Single
        Dim CurrentPriceCurrency As Integer
        Dim BidCount As Integer
        Dim EndTime As DateTime
        Dim TimeDiff As String
    End Structure
    ''' <summary>
    ''' The list arrays are Nothing until assigned, so a list with no entries may be Nothing rather
    ''' than empty.
    ''' </summary>
    Public Structure MyEbayType
        Dim ErrorStr As String
        Dim Watch() As WatchType
        Dim Bid() As BidType
        Dim Won() As WonType
        Dim Lost() As LostType
    End Structure

    Function GetMyEbay(ByVal WatchSort As eBay.Service.Core.Soap.ItemSortTypeCodeType, ByVal BidSort As eBay.Service.Core.Soap.ItemSortTypeCodeType, ByVal WonSort As eBay.Service.Core.Soap.ItemSortTypeCodeType, ByVal LostSort As eBay.Service.Core.Soap.ItemSortTypeCodeType) As MyEbayType
        Dim tmpmyebay As MyEbayType

        Return tmpmyebay
    End Function

End Class
