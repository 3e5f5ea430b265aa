''' <summary>
''' Raises the shared ShowEntity event with the chosen SellingEntityType whenever ChangeEntity is
''' called. Because the event is Shared, every handler attached to the class receives each change,
''' with no instance involved.
''' </summary>
Public Class cEntities
    Public Enum SellingEntityType
        Selling
        SoldItems
        AwaitingCheckout
        AwaitingPayment
        PaymentPending
        AwaitingShipping
        Shipped
        Unsold
        Feedback
        AwaitingFeedback
        ScheduledItems
        PendingListing
        SavedListings
        Inventory
        Stats
        SecondChanceOffer
        AutomationRules
        Vendors
    End Enum

    Public Shared Sub ChangeEntity(ByVal entity As SellingEntityType)
        RaiseEvent ShowEntity(entity)
    End Sub

    Public Shared Event ShowEntity(ByVal entity As SellingEntityType)
End Class
