Public Class cGetOrderTransactions

    Public Context As eBay.Service.Core.Sdk.ApiContext = Nothing


    Private m_ItemTransactionIDArrayList As eBay.Service.Core.Soap.ItemTransactionIDTypeCollection = Nothing
    Private m_OrderIDArrayList As eBay.Service.Core.Soap.StringCollection = Nothing

    ''' <summary>
    ''' The overloads differ only in which identifiers are sent, and this one also restricts results
    ''' to the eBay transaction platform. All of them return Nothing when the call throws, so
    ''' callers should check for Nothing before iterating.
    ''' </summary>
    Public Overloads Function GetOrderTransactions(ByVal ItemTransactionIDArrayList As eBay.Service.Core.Soap.ItemTransactionIDTypeCollection, _
                                                   ByVal OrderIDArrayList As eBay.Service.Core.Soap.StringCollection) As eBay.Service.Core.Soap.OrderTypeCollection

        Try

            'Create the call object associated with this api call
            Dim oCall As New eBay.Service.Call.GetOrderTransactionsCall(Context)

            'Make the API call by calling the method which sends the
            'request and receives the response
            Return oCall.GetOrderTransactions(ItemTransactionIDArrayList, OrderIDArrayList, eBay.Service.Core.Soap.TransactionPlatformCodeType.eBay, False)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Looks up orders by order ID alone.
    ''' </summary>
    Public Overloads Function GetOrderTransactions(ByVal OrderIDArrayList As eBay.Service.Core.Soap.StringCollection) As eBay.Service.Core.Soap.OrderTypeCollection

        Try

            'Create the call object associated with this api call
            Dim oCall As New eBay.Service.Call.GetOrderTransactionsCall(Context)

            'Make the API call by calling the method which sends the
            'request and receives the response
            Return oCall.GetOrderTransactions(OrderIDArrayList)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Looks up orders by item and transaction ID pairs alone.
    ''' </summary>
    Public Overloads Function GetOrderTransactions(ByVal ItemTransactionIDArrayList As eBay.Service.Core.Soap.ItemTransactionIDTypeCollection) As eBay.Service.Core.Soap.OrderTypeCollection

        Try

            'Create the call object associated with this api call
            Dim oCall As New eBay.Service.Call.GetOrderTransactionsCall(Context)

            'Make the API call by calling the method which sends the
            'request and receives the response
            Return oCall.GetOrderTransactions(ItemTransactionIDArrayList)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

End Class
