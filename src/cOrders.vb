' Looks up listings and orders through the shared ADODB connection cnn, each method opening a
' static recordset, reading at most its first row and closing it. Inputs have single quotes
' doubled before they go into the SQL text. When no row matches, the methods return False or an
' empty string.
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports ADODB
Imports System.Data.OleDb
Public Class cOrders
    Public Shared Function CheckItemIsInListings(ByVal ItemId As String) As Boolean
        CheckItemIsInListings = False
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select ListingId from Listings where ListingId='" & Replace(ItemId, "'", "''") & "'"

        rs.Open(sSql)
        If rs.EOF = False Then
            CheckItemIsInListings = True
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Returns the OrderId of the first row matching both item and transaction, or "" when the
    ''' transaction belongs to no order.
    ''' </summary>
    Public Shared Function CheckTransactionIsInAnOrder(ByVal ItemId As String, ByVal TransactionId As String) As String
        CheckTransactionIsInAnOrder = ""
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        Dim sSql As String = "Select OrderId from OrderList where ItemId='" & Replace(ItemId, "'", "''") & "' and transactionid='" & Replace(TransactionId, "'", "''") & "'"
        rs.Open(sSql)
        If rs.EOF = False Then
            ' The field goes straight into a String result, so a Null OrderId raises a cast error
            ' here instead of returning "".
            CheckTransactionIsInAnOrder = rs.Fields("OrderId").Value
        End If
        rs.Close()
    End Function
    Public Shared Function GetFirstItemInOrder(ByVal OrderId As String) As String
        GetFirstItemInOrder = ""
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        ' With no ORDER BY, which row counts as first is left to the database.
        Dim sSql As String = "Select ItemId from OrderList where OrderId='" & Replace(OrderId, "'", "''") & "'"
        rs.Open(sSql)
        If rs.EOF = False Then
            GetFirstItemInOrder = rs.Fields("ItemId").Value
        End If
        rs.Close()
    End Function
    Public Shared Function GetEmailAddressForOrder(ByVal OrderId As String) As String
        GetEmailAddressForOrder = ""
        Dim OrderUserId As String = ""
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.CursorType = CursorTypeEnum.adOpenStatic
        ' Inner join on ebayuserid: an order whose user has no eBayUsers row yields no row, so the
        ' result stays "".
        Dim sSql As String = "Select Email,ebayusers.eBayUserId from Orders,eBayUsers where OrderId='" & Replace(OrderId, "'", "''") & "' and ebayusers.ebayuserid=orders.ebayuserid"
        rs.Open(sSql)
        If rs.EOF = False Then
            GetEmailAddressForOrder = DisplayString(rs.Fields("Email").Value)
            OrderUserId = DisplayString(rs.Fields("ebayuserid").Value)
        End If
        rs.Close()
    End Function
End Class
