Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' The Sold view: a buyer's purchase fetched into Winners, then marked paid and shipped through CompleteSale.
Public Class SoldTests

    <Fact>
    Public Sub ASaleFetchedIsMarkedPaidAndShippedOnTheSite()
        NewDataFolder("sold")

        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "seller1"
        cContext.Context = ctx
        Dim it As New ItemType With {.Title = "Victorian crown coin", .ListingType = ListingTypeCodeType.FixedPriceItem, .ListingDuration = "Days_7", .Quantity = 1, .Currency = CurrencyCodeType.GBP}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 25, .currencyID = CurrencyCodeType.GBP}
        Dim id As String = StandIn.AddListing("seller1", it)
        Dim txn As String = StandIn.AddPurchase(id, "buyer1")

        ' The Sold view's refresh fetches the sale into Winners, unshipped.
        Dim selling As New cSellingStatus With {.Context = ctx}
        selling.GetSelling(Nothing)
        Dim sql As String = "Select Shipped from Winners where ListingId='" & id & "' and TransactionId='" & txn & "'"
        Assert.False(CBool(cDatabase.GetScalar(sql)))

        ' As frmProSold sends it when the sale is marked dispatched: paid and shipped.
        Dim cs As New CompleteSale With {.Context = cContext.Context}
        Dim status As CompleteSale.UpdateStatusType
        status.Paid = True
        status.Shipped = True
        Assert.True(cs.CompleteSale(id, txn, status))
        Dim t As TransactionType = New eBay.Service.Call.GetSellerTransactionsCall(ctx).GetSellerTransactions(Now.AddDays(-1), Now.AddDays(1))(0)
        Assert.True(t.PaidTimeSpecified)
        Assert.True(t.ShippedTimeSpecified)
        selling.GetSelling(Nothing)
        Assert.True(CBool(cDatabase.GetScalar(sql)))

        ' A sale the site does not know fails without throwing.
        Assert.False(cs.CompleteSale(id, "999", status))
    End Sub

End Class
