' Reads category data from the local Categories table (CategoryId, ParentId, Name) over the shared
' cnn connection, and asks the eBay API for suggested categories. The table forms a tree through
' ParentId, where zero or less marks the top. GetCategoryString and getAllParents both climb that
' tree one row at a time from a given category toward the root: the first builds a display path,
' the second collects the IDs.
Imports VB = Microsoft.VisualBasic
Public Class cCategories
    Public Context As eBay.Service.Core.Sdk.ApiContext
    ''' <summary>
    ''' Builds the path from the root down to the category, joined by "&gt;". For example, "Phones"
    ''' with a parent "Electronics" that has ParentId 0 gives "Electronics&gt;Phones". An unknown ID
    ''' gives "".
    ''' </summary>
    Public Function GetCategoryString(ByVal catid As Long) As String
        Dim r As New ADODB.Recordset
        Dim currid, currPid As Long
        r.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        r.ActiveConnection = cnn
        Dim CString As String = ""
        currid = catid
        Dim SQL As String = "Select * from Categories where CategoryId=" & currid
        r.Open(SQL)
        If Not r.EOF Then
            currPid = r.Fields("ParentId").Value
            CString = r.Fields("Name").Value
            r.Close()
            While currPid > 0

                SQL = "Select * from Categories where CategoryId=" & currPid
                r.Open(SQL)
                If Not r.EOF Then
                    currPid = r.Fields("ParentId").Value
                    CString = r.Fields("Name").Value & ">" & CString
                Else
                    currPid = 0
                End If
                r.Close()
            End While
        Else
            r.Close()
        End If
        Return CString
    End Function
    ''' <summary>
    ''' Any API exception is shown to the user through MsgBox2 and turns into a Nothing result.
    ''' </summary>
    Public Function GetSuggestedCategories(ByVal Query As String) As eBay.Service.Core.Soap.SuggestedCategoryTypeCollection
        Try
            Dim apiCallGetSuggestedCategories As New eBay.Service.Call.GetSuggestedCategoriesCall
            apiCallGetSuggestedCategories.ApiContext = Me.Context
            Return apiCallGetSuggestedCategories.GetSuggestedCategories(Query)
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "cCategories.GetSuggestedCategories", MsgBox2.MsgType.APIError)
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns 0 when the category is not found, the same value that marks a top-level category.
    ''' </summary>
    Public Shared Function getCategoryParent(ByVal categoryId As Integer, ByVal siteId As Integer) As Integer
        Dim returnVal As Integer = 0
        Dim r As New ADODB.Recordset
        r.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        r.ActiveConnection = cnn
        Dim sql As String = "Select * from Categories where categoryId=" & categoryId
        r.Open(sql)
        If Not r.EOF Then
            returnVal = r.Fields("parentId").Value
        End If
        r.Close()
        Return returnVal
    End Function
    ''' <summary>
    ''' Example: category 5 with parent 3, whose parent is 0, gives the collection {5, 3}, starting
    ''' with the category itself and ending at its root.
    ''' </summary>
    Public Shared Function getAllParents(ByVal categoryId As Integer, ByVal siteId As Integer) As VB.Collection
        Dim col As VB.Collection = New VB.Collection
        col.Add(categoryId)
        Dim parent As Integer = categoryId
        Dim iParent As Integer = getCategoryParent(parent, siteId)
        While iParent > 0
            col.Add(iParent)
            iParent = getCategoryParent(iParent, siteId)
        End While
        Return col
    End Function
End Class
