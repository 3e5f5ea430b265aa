' Downloads the full eBay category tree through the SDK and replaces the local Categories table
' with it, inside one transaction on the shared connection cnn. Context must be set before
' UpdateCategories is called. The function returns True on success, and False after rolling back
' on any error.
Option Strict Off
Option Explicit On

Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap


Public Class cUpdateCategories

    'http://msdn.microsoft.com/en-us/library/ms762311(VS.85).aspx
    'http://www.vbforums.com/showthread.php?t=390719

    Public Context As ApiContext

    Public Function UpdateCategories() As Boolean
        Dim bret As Boolean = False
        Dim inTrans As Boolean = False
        Try
            Dim apicall As GetCategoriesCall
            apicall = New GetCategoriesCall(Context)
            apicall.DetailLevelList.Add(DetailLevelCodeType.ReturnAll)
            apicall.ViewAllNodes = True
            ' 120000 ms gives the full-tree request two minutes to return every category node.
            apicall.Timeout = 120000
            Dim catAry As CategoryTypeCollection
            catAry = apicall.GetCategories()

            Dim c As CategoryType
            Dim x As Object
            Dim sql As String

            sql = "DELETE * FROM Categories"
            cnn.BeginTrans()
            ' The Catch block reads this flag, so it only rolls back once BeginTrans has run; an
            ' error during the API call returns False without touching the table.
            inTrans = True
            cnn.Execute(sql, x)

            For Each c In catAry
                Dim reserveAllowed As Boolean = apicall.ApiResponse.ReservePriceAllowed
                ' Level 1 categories get ParentID 0, and others take their first parent ID. Single
                ' quotes in names are doubled for SQL. ReservePriceAllowed and MinimumReservePrice
                ' come from the response as a whole, so every row gets the same values.
                sql = "INSERT INTO Categories([CategoryID],[Level],[Name],[ParentID],[Leaf],[BestOfferEnabled],[ReservePriceAllowed],[MinimumReservePrice],[intSiteid]) VALUES(" & c.CategoryID & "," & c.CategoryLevel & ",'" & Replace(c.CategoryName, "'", "''") & "'," & IIf(c.CategoryLevel = 1, "0", c.CategoryParentID(0)) & "," & c.LeafCategory & "," & c.BestOfferEnabled & "," & reserveAllowed & "," & apicall.ApiResponse.MinimumReservePrice & "," & Context.Site & ")"
                cnn.Execute(sql, x)
            Next
            cnn.CommitTrans()
            inTrans = False
        Catch ex As Exception
            If inTrans Then cnn.RollbackTrans()
            Return False
        End Try
        Return True

    End Function


End Class
