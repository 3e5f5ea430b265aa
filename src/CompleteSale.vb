Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

Public Class CompleteSale

    Public Context As ApiContext
    ''' <summary>
    ''' Returns False if the eBay call throws, and the exception is not passed on. Context must be
    ''' set first.
    ''' </summary>
    Public Function CompleteSale(ByVal itemid As String, ByVal TransactionID As String, ByVal UpdateStatus As UpdateStatusType) As Boolean
        'itemid: The ItemID of the eBay listing.
        'TransactionID: The Transaction ID of the eBay winning order.
        'UpdateStatus: determines whether the Paid and Shipped flags of the sale are set.

        Dim bReturn As Boolean = True


        Dim request As New CompleteSaleCall(Context)
        Try
            request.CompleteSale(itemid, TransactionID, UpdateStatus.Paid, UpdateStatus.Shipped)
        Catch ex As Exception
            bReturn = False
        End Try
        Return bReturn
    End Function


    ''' <summary>
    ''' Both flags default to False in a new value.
    ''' </summary>
    Public Structure UpdateStatusType
        Dim Shipped As Boolean
        Dim Paid As Boolean
    End Structure
End Class
