' Builds seller dashboard queries for CurrentUserID over the shared ADODB connection cnn: each Get
' method opens a static recordset and returns it still open, and each Count method opens the same
' query, reads RecordCount and closes it. Sold queries join Winners to Listings on listing id,
' requiring both to belong to the current user, add a status filter, then append
' MakePeriodStringSold; the unsold query appends MakePeriodString. The constructor's period limits
' those queries to recent rows, with -1 meaning no date limit. Closing a returned recordset is
' left to the caller.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports ADODB
Imports System.Data.OleDb

Public Class cSellingCalls
    ''' <summary>
    ''' Day offset added to the current UTC time to form the lower date bound; -1 switches the bound
    ''' off.
    ''' </summary>
    Private PeriodFilter As Integer = -1

    ''' <summary>
    ''' Period is added to now, so a past window needs a negative count such as -30; because -1
    ''' means no limit, a one-day window cannot be asked for.
    ''' </summary>
    Public Sub New(ByVal Period As Integer)
        PeriodFilter = Period
    End Sub
    Public Sub New()
        PeriodFilter = -1
    End Sub
    Private Function MakePeriodString() As String
        If PeriodFilter = -1 Then
            Return " order by EndTime desc"
        End If
        ' Example: with PeriodFilter -7 the clause keeps rows whose EndTime is later than UTC now
        ' minus seven days, formatted by DateToDBShort between # delimiters, newest first.
        Return " AND EndTime > #" & DateToDBShort(DateAdd(DateInterval.Day, PeriodFilter, Now.ToUniversalTime)) & "# order by EndTime desc"
    End Function
    Private Function MakePeriodStringSold() As String
        If PeriodFilter = -1 Then
            Return " order by CreatedDate desc"
        End If
        ' Same window as MakePeriodString but on CreatedDate; both clauses start with AND, so they
        ' must follow SQL that already has a WHERE.
        Return " AND CreatedDate > #" & DateToDBShort(DateAdd(DateInterval.Day, PeriodFilter, Now.ToUniversalTime)) & "# order by CreatedDate desc"
    End Function
    Public Function GetNumBids(ByVal ItemId As String) As Integer
        GetNumBids = 0
        Dim db As cDatabase = New cDatabase
        ' Reads one column of the item's Listings row through cDatabase.GetDBValue; the three
        ' counters differ only in the column read.
        GetNumBids = db.GetDBValue("Listings", "BidCount", "ListingId='" & Replace(ItemId, "'", "''") & "'")
    End Function
    Public Function GetNumQuestions(ByVal ItemId As String) As Integer
        GetNumQuestions = 0
        Dim db As cDatabase = New cDatabase
        GetNumQuestions = db.GetDBValue("Listings", "MessageCount", "ListingId='" & Replace(ItemId, "'", "''") & "'")
    End Function
    Public Function GetNumWatchers(ByVal ItemId As String) As Integer
        GetNumWatchers = 0
        Dim db As cDatabase = New cDatabase
        GetNumWatchers = db.GetDBValue("Listings", "WatchCount", "ListingId='" & Replace(ItemId, "'", "''") & "'")
    End Function
    Public Function GetCurrentlySellingCount() As Integer
        GetCurrentlySellingCount = 0
        Dim rs As New Recordset
        rs = GetCurrentlySelling()
        ' RecordCount can be read because the cursor is static; the recordset is closed here since
        ' only the count is needed.
        GetCurrentlySellingCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetCurrentlySelling() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        ' Still selling means fewer sold than listed and not Inactive, soonest-ending first; the
        ' period filter does not apply.
        Dim sSql As String = "Select * from listings where UserID=" & CurrentUserID.ToString & " And (QuantitySold < Quantity)"
        sSql = sSql & " AND Inactive=false"
        sSql = sSql & " order by timeleft ASC"
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetBidders(ByVal ListingId As String) As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select * from Bids where ItemID='" & Replace(ListingId, "'", "''") & "'"
        sSql = sSql & " order by TimeBid DESC"
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldItemsCount() As Integer
        GetSoldItemsCount = 0
        Dim rs As New Recordset
        rs = GetSoldItems()
        GetSoldItemsCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldItems() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        ' Besides the user checks, the buyer must have an eBayUsers row, or the sale is left out
        ' of this and the other buyer-joined lists.
        Dim sSql As String = "Select * from Winners,listings,ebayUsers where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " And eBayUsers.eBayUserId=Winners.BuyerUserId"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetUnSoldItemsCount() As Integer
        GetUnSoldItemsCount = 0
        Dim rs As New Recordset
        rs = GetUnSoldItems()
        GetUnSoldItemsCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetUnSoldItems() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        ' Unsold items joined to their listing, filtered and ordered by the listing's EndTime
        ' through MakePeriodString.
        Dim sSql As String = "Select * from UnSoldItems,Listings where UserId=" & CurrentUserID.ToString & " AND Listings.ListingId=UnsoldItems.itemid"
        sSql = sSql & MakePeriodString()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldAwaitingCheckoutCount() As Integer
        GetSoldAwaitingCheckoutCount = 0
        Dim rs As New Recordset
        rs = GetSoldAwaitingCheckout()
        GetSoldAwaitingCheckoutCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldAwaitingCheckout() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select * from Winners,listings,eBayUsers where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " And eBayUsers.eBayUserId=Winners.BuyerUserId"
        ' The status is compared with the enum name as text; rows here need both a non-complete
        ' checkout and no paid time, so they are a subset of GetSoldAwaitingPayment.
        sSql = sSql & " AND CheckOutStatus <> '" & CheckoutStatusCodeType.CheckoutComplete.ToString & "'"
        sSql = sSql & " AND winners.PaidTimeSpecified = false"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldAwaitingPaymentCount() As Integer
        GetSoldAwaitingPaymentCount = 0
        Dim rs As New Recordset
        rs = GetSoldAwaitingPayment()
        GetSoldAwaitingPaymentCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldAwaitingPayment() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select * from Winners,listings,eBayUsers where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " And eBayUsers.eBayUserId=Winners.BuyerUserId"
        ' Awaiting payment is every winner with no paid time, whatever the checkout status.
        sSql = sSql & " AND winners.PaidTimeSpecified = false"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldAwaitingShippingCount() As Integer
        GetSoldAwaitingShippingCount = 0
        Dim rs As New Recordset
        rs = GetSoldAwaitingShipping()
        GetSoldAwaitingShippingCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldAwaitingShipping() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select * from Winners,listings,ebayusers where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " And eBayUsers.eBayUserId=Winners.BuyerUserId"
        ' Needs a paid time and Shipped false; GetSoldShipped takes Shipped true, so the two sets
        ' never overlap.
        sSql = sSql & " AND Winners.PaidTimeSpecified = true AND Shipped=false"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldPaymentPendingCount() As Integer
        GetSoldPaymentPendingCount = 0
        Dim rs As New Recordset
        rs = GetSoldPaymentPending()
        GetSoldPaymentPendingCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldPaymentPending() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select * from Winners,listings,ebayusers where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " And eBayUsers.eBayUserId=Winners.BuyerUserId"
        ' Matches the PaymentStatus text exactly, independent of the paid and shipped flags.
        sSql = sSql & " AND PaymentStatus='PayPalPaymentInProcess'"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldShippedCount() As Integer
        GetSoldShippedCount = 0
        Dim rs As New Recordset
        rs = GetSoldShipped()
        GetSoldShippedCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldShipped() As Recordset
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select * from Winners,listings,ebayUsers where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " And eBayUsers.eBayUserId=Winners.BuyerUserId"
        sSql = sSql & " AND Shipped=true"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function
    Public Function GetSoldRequestingTotalCount() As Integer
        GetSoldRequestingTotalCount = 0
        Dim rs As New Recordset
        rs = GetSoldRequestingTotal()
        GetSoldRequestingTotalCount = (rs.RecordCount)
        rs.Close()
    End Function
    Public Function GetSoldRequestingTotal() As Recordset
        Dim sSql As String = ""
        Dim iListingCount As Integer = 0
        Dim rs As Recordset = New Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        ' Only Winners and Listings are joined, so a buyer-request row appears even without an
        ' eBayUsers row, unlike the other sold queries; the status is the CheckoutStatusCodeType
        ' enum name as text.
        sSql = "Select * from Winners,listings where winners.UserID=" & CurrentUserID.ToString & " AND winners.listingid=listings.listingid and listings.userid=" & CurrentUserID.ToString & " AND CheckoutStatus='" & CheckoutStatusCodeType.BuyerRequestsTotal.ToString & "'"
        sSql = sSql & MakePeriodStringSold()
        rs.Open(sSql)
        Return rs
    End Function

End Class
