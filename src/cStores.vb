Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

''' <summary>
''' The current user's eBay Store: GetStoresInfoWriteDB copies it into the Stores and StoreCategories
''' tables, and the rest reads the store categories from there. Context must be set before
''' GetStoresInfoWriteDB.
''' </summary>
Public Class cStores
    Public Context As ApiContext

    Public Structure CatType
        Dim CategoryId As Long
        Dim CategoryName As String
    End Structure

    ''' <summary>
    ''' Returns True when the user has a store. A user eBay reports without a store has its rows
    ''' removed; when eBay cannot be reached the rows stay as they are.
    ''' </summary>
    Public Function GetStoresInfoWriteDB() As Boolean
        Dim oStore As StoreType
        Try
            Dim apicall As New GetStoreCall(Context)
            oStore = apicall.GetStore()
        Catch ex As ApiException
            DeleteUserRows()
            Return False
        Catch ex As Exception
            Return False
        End Try

        DeleteUserRows()

        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("UserId", CurrentUserID)
        db.UpdateAdd("StoreName", oStore.Name)
        db.UpdateAdd("Description", oStore.Description)
        db.UpdateAdd("StoreURL", oStore.URL)
        db.CreateWrite("Stores", "")

        WriteCategories(db, oStore.CustomCategories, 0)
        Return True
    End Function

    ''' <summary>
    ''' Top-level categories are stored with ParentCategoryId 0.
    ''' </summary>
    Private Sub WriteCategories(ByVal db As cDatabase, ByVal cats As StoreCustomCategoryTypeCollection, ByVal parentId As Long)
        If cats Is Nothing Then Exit Sub
        For Each cat As StoreCustomCategoryType In cats
            db.UpdateInit()
            db.UpdateAdd("CategoryId", cat.CategoryID)
            db.UpdateAdd("UserId", CurrentUserID)
            db.UpdateAdd("CategoryName", cat.Name)
            db.UpdateAdd("ParentCategoryId", parentId)
            db.UpdateAdd("CategoryOrder", cat.Order)
            db.CreateWrite("StoreCategories", "")
            WriteCategories(db, cat.ChildCategory, cat.CategoryID)
        Next
    End Sub

    Private Sub DeleteUserRows()
        For Each table As String In New String() {"Stores", "StoreCategories"}
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = cnn
            cmd.CommandText = "DELETE * FROM " & table & " WHERE UserId=?"
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
            cmd.Execute()
        Next
    End Sub

    ''' <summary>
    ''' The current user's categories directly under parentId (0 gives the top level), in store order.
    ''' </summary>
    Public Function GetCategories(ByVal parentId As Long) As List(Of CatType)
        Dim cats As New List(Of CatType)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select * from StoreCategories where UserId=? and ParentCategoryId=? order by CategoryOrder"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, parentId))
        Dim rs As ADODB.Recordset = cmd.Execute()
        Do While Not rs.EOF
            Dim cat As New CatType
            cat.CategoryId = rs.Fields("CategoryId").Value
            cat.CategoryName = DisplayString(rs.Fields("CategoryName").Value)
            cats.Add(cat)
            rs.MoveNext()
        Loop
        rs.Close()
        Return cats
    End Function

    ''' <summary>
    ''' The name of a category of the current user's store, or "" when it is not known.
    ''' </summary>
    Public Shared Function GetStoreNameForId(ByVal storeCatId As Long) As String
        Dim name As String = ""
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = cnn
        cmd.CommandText = "Select CategoryName from StoreCategories where UserId=? and CategoryId=?"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CurrentUserID))
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, storeCatId))
        Dim rs As ADODB.Recordset = cmd.Execute()
        If Not rs.EOF Then name = DisplayString(rs.Fields("CategoryName").Value)
        rs.Close()
        Return name
    End Function

End Class
