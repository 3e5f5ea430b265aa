''' <summary>
''' Keeps a local table of item conditions per category and site, and matches saved listings that
''' have no condition to the conditions their category allows. getAllCategoryFeaturesItemCondition
''' refills tblItemCondition from the API. getItemsWithNoConditionSet and
''' getItemConditionForCategory then read that table, walking a category's parents until one has
''' rows. The Temp variants skip the table and ask the API for each category instead. All of them
''' use the shared connection cnn, and the API calls need Context set first.
''' </summary>
Public Class cGetCategoryFeatures

    Public Context As eBay.Service.Core.Sdk.ApiContext


    ''' <summary>
    ''' Returns True only if the fetch, the delete and every insert finish without an exception; if
    ''' the fetch throws, False is returned before the table is touched.
    ''' </summary>
    Public Function getAllCategoryFeaturesItemCondition() As Boolean


        Dim _status As Boolean = True
        Dim _recordsAffected As Integer = 0
        Try

            Dim apiCall As eBay.Service.Call.GetCategoryFeaturesCall = New eBay.Service.Call.GetCategoryFeaturesCall(Context)
            ' Asks for the item-specifics and item-condition features at the ReturnAll detail
            ' level, so the response carries ConditionValues for each category.
            apiCall.FeatureIDList = New eBay.Service.Core.Soap.FeatureIDCodeTypeCollection
            apiCall.FeatureIDList.Add(eBay.Service.Core.Soap.FeatureIDCodeType.ItemSpecificsEnabled)
            apiCall.FeatureIDList.Add(eBay.Service.Core.Soap.FeatureIDCodeType.ItemConditionEnabled)

            apiCall.DetailLevelList = New eBay.Service.Core.Soap.DetailLevelCodeTypeCollection
            apiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)

            Dim _categoryFeatures As New eBay.Service.Core.Soap.CategoryFeatureTypeCollection

            Try
                _categoryFeatures = apiCall.GetCategoryFeatures()
            Catch ex As Exception
                _status = False
                Return _status
            End Try

            ' The site's rows are deleted only after a non-Nothing response, so the old rows
            ' survive a failed fetch; rows of other sites are kept.
            If Not _categoryFeatures Is Nothing Then

                Dim _strSQL As String = "DELETE * FROM tblItemCondition where intSiteId=" & Context.Site


                cnn.Execute(_strSQL)

            End If


            Dim _db As New DalriRa.cDatabase
            ' If the response was Nothing, the delete is skipped and enumerating it throws, which
            ' the outer Catch turns into False.
            For Each itm As eBay.Service.Core.Soap.CategoryFeatureType In _categoryFeatures
                Dim _categoryID As Integer = CType(itm.CategoryID, Integer)
                If Not itm.ConditionValues Is Nothing Then
                    For Each cndn As eBay.Service.Core.Soap.ConditionType In itm.ConditionValues.Condition
                        Dim _conditionId As Integer = 0
                        Dim _conditionDisplayName As String = ""
                        ' A condition without IDSpecified is still written, as id 0 with an empty
                        ' display name.
                        If cndn.IDSpecified Then
                            _conditionId = cndn.ID
                            _conditionDisplayName = cndn.DisplayName
                        End If
                        _db.UpdateInit()
                        _db.UpdateAdd("intCategoryId", _categoryID)
                        _db.UpdateAdd("intSiteId", CInt(Context.Site))
                        _db.UpdateAdd("intConditionId", _conditionId)
                        _db.UpdateAdd("nvItemCondition", _conditionDisplayName)
                        ' Each pass inserts one row holding the four fields added since
                        ' UpdateInit, one row per category and condition pair.
                        _recordsAffected = _db.CreateWrite("tblItemCondition", "").RecordsAffected
                    Next
                End If

            Next


        Catch ex As Exception
            _status = False

        End Try

        Return _status

    End Function


    ''' <summary>
    ''' Builds one itemConditionUpdateType for each saved listing whose intItemConditionId is below
    ''' 1, using the conditions of the first category in getAllParents' order that has rows in
    ''' tblItemCondition. Listings with no such category are left out. Any exception ends the scan
    ''' and returns the items gathered so far.
    ''' </summary>
    Public Function getItemsWithNoConditionSet() As Collection

        Dim _returnValue As New Collection
        Dim _rds As New ADODB.Recordset

        Try

            Dim _selectQuery As String = "Select * from tblSavedListings where intItemConditionId < 1"
            _rds.ActiveConnection = cnn
            _rds.Open(_selectQuery)
            While Not _rds.EOF
                Dim _siteId As Integer = _rds("intSiteId").Value
                Dim _mainCategoryId As Integer = _rds("intMainCategoryId").Value
                Dim _parentCategories As Collection = cCategories.getAllParents(_mainCategoryId, _siteId)
                ' The first category with rows wins. For example, if the order is 20, 15, 3 and
                ' only 15 and 3 have rows, the conditions of 15 are used and Exit For skips 3.
                For Each _categoryId As Integer In _parentCategories
                    Dim _strSQL As String = "Select * from tblItemCondition where intCategoryid=" & _categoryId & " and intSiteId=" & _siteId
                    Dim _rds_conditions As New ADODB.Recordset
                    _rds_conditions.ActiveConnection = cnn
                    _rds_conditions.Open(_strSQL)
                    If Not _rds_conditions.EOF Then
                        Dim _itemToUpdate As New itemConditionUpdateType

                        _itemToUpdate.conditions = New Collection
                        _itemToUpdate.savedListingId = CType(_rds("intSavedListingId").Value, Integer)
                        ' categoryId records where the conditions were found, which can be a
                        ' parent rather than intMainCategoryId.
                        _itemToUpdate.categoryId = _categoryId
                        _itemToUpdate.itemTitle = _rds("txtItemTitle").Value.ToString
                        _itemToUpdate.itemStartPrice = _rds("decStartPrice").Value
                        _itemToUpdate.sku = _rds("txtSKU").Value.ToString
                        Do While Not _rds_conditions.EOF
                            Dim _condition As New ComboListBox(_rds_conditions("nvItemCondition").Value.ToString, CInt(_rds_conditions("intConditionId").Value))
                            _itemToUpdate.conditions.Add(_condition)
                            _rds_conditions.MoveNext()
                        Loop
                        _rds_conditions.Close()
                        _returnValue.Add(_itemToUpdate)
                        Exit For
                    Else
                        _rds_conditions.Close()
                    End If
                Next

                _rds.MoveNext()
            End While


        Catch ex As Exception


        Finally
            ' Only the outer recordset needs closing here, since the inner one is closed in both
            ' branches.
            If _rds.State = ADODB.ObjectStateEnum.adStateOpen Then _rds.Close()
        End Try

        Return _returnValue

    End Function

    ''' <summary>
    ''' Gives the same result shape as getItemsWithNoConditionSet, but takes the conditions live
    ''' from the API for intMainCategoryId. That makes one API request per listing, and categoryId
    ''' is always the main category.
    ''' </summary>
    Public Function getItemsWithNoConditionSetTemp() As Collection

        Dim _returnValue As New Collection
        Dim _rds As New ADODB.Recordset

        Try

            Dim _selectQuery As String = "Select * from tblSavedListings where intItemConditionId < 1"
            _rds.ActiveConnection = cnn
            _rds.Open(_selectQuery)
            While Not _rds.EOF
                Dim _siteId As Integer = _rds("intSiteId").Value
                Dim _mainCategoryId As Integer = _rds("intMainCategoryId").Value
                ' The lookup instance gets the Context from cContext, not this instance's Context.
                Dim _categoryFeature As New cGetCategoryFeatures
                _categoryFeature.Context = cContext.Context
                Dim _newCondition As Collection
                _newCondition = _categoryFeature.getItemConditionForCategoryTemp(_mainCategoryId, _siteId)
                ' An empty collection leaves the listing out; the Temp lookup also returns one
                ' when the API fails.
                If _newCondition.Count > 0 Then

                    Dim _itemToUpdate As New itemConditionUpdateType

                    _itemToUpdate.conditions = New Collection
                    _itemToUpdate.savedListingId = CType(_rds("intSavedListingId").Value, Integer)
                    _itemToUpdate.categoryId = _mainCategoryId
                    _itemToUpdate.itemTitle = _rds("txtItemTitle").Value.ToString
                    _itemToUpdate.itemStartPrice = _rds("decStartPrice").Value
                    _itemToUpdate.sku = _rds("txtSKU").Value.ToString
                    For Each cndn As ComboListBox In _newCondition
                        _itemToUpdate.conditions.Add(cndn)
                    Next

                    _returnValue.Add(_itemToUpdate)

                End If


                _rds.MoveNext()
            End While


        Catch ex As Exception


        Finally
            If _rds.State = ADODB.ObjectStateEnum.adStateOpen Then _rds.Close()
        End Try

        Return _returnValue

    End Function


    ''' <summary>
    ''' Shared form of the parent walk that needs no instance. It returns at most one
    ''' itemConditionUpdateType holding only categoryId and conditions, or an empty collection when
    ''' no category has rows. Having no Try, it lets database errors reach the caller.
    ''' </summary>
    Public Shared Function getItemConditionForCategory(ByVal categoryId As Integer, ByVal siteId As Integer) As Collection
        Dim _parentCategories As Collection = cCategories.getAllParents(categoryId, siteId)
        Dim _returnValue As New Collection
        For Each _categoryId As Integer In _parentCategories
            Dim _strSQL As String = "Select * from tblItemCondition where intCategoryid=" & _categoryId & " and intSiteId=" & siteId
            Dim _rds_conditions As New ADODB.Recordset
            _rds_conditions.ActiveConnection = cnn
            _rds_conditions.Open(_strSQL)
            If Not _rds_conditions.EOF Then
                Dim _itemToUpdate As New itemConditionUpdateType

                _itemToUpdate.conditions = New Collection
                _itemToUpdate.categoryId = _categoryId
                Do While Not _rds_conditions.EOF
                    Dim _condition As New ComboListBox(_rds_conditions("nvItemCondition").Value.ToString, CInt(_rds_conditions("intConditionId").Value))
                    _itemToUpdate.conditions.Add(_condition)
                    _rds_conditions.MoveNext()
                Loop
                _rds_conditions.Close()
                _returnValue.Add(_itemToUpdate)
                Exit For
            Else
                _rds_conditions.Close()
            End If
        Next
        Return _returnValue
    End Function

    ''' <summary>
    ''' Asks the API for one category with ViewAllNodes and returns flat display-name and id entries
    ''' from each returned category whose condition feature is Enabled or Required. Any exception
    ''' returns whatever was collected so far, which may be empty.
    ''' </summary>
    Public Function getItemConditionForCategoryTemp(ByVal categoryId As Integer, ByVal siteId As Integer) As Collection

        Dim _recordsAffected As Integer = 0
        Dim _returnValue As New Collection
        Try

            Dim apiCall As eBay.Service.Call.GetCategoryFeaturesCall = New eBay.Service.Call.GetCategoryFeaturesCall(Context)

            apiCall.DetailLevelList = New eBay.Service.Core.Soap.DetailLevelCodeTypeCollection
            apiCall.DetailLevelList.Add(eBay.Service.Core.Soap.DetailLevelCodeType.ReturnAll)
            apiCall.ViewAllNodes = True
            apiCall.CategoryID = categoryId

            Dim _categoryFeatures As eBay.Service.Core.Soap.CategoryFeatureTypeCollection = New eBay.Service.Core.Soap.CategoryFeatureTypeCollection

            Try
                _categoryFeatures = apiCall.GetCategoryFeatures()
            Catch ex As Exception
                Return _returnValue
            End Try

            ' Results are read from apiCall.CategoryList, not from _categoryFeatures.
            If apiCall.CategoryList.Count > 0 Then
                For i As Integer = 0 To apiCall.CategoryList.Count - 1

                    Dim Category As eBay.Service.Core.Soap.CategoryFeatureType = apiCall.CategoryList(i)

                    ' And binds tighter than AndAlso, so categories need ConditionEnabled set to
                    ' Enabled or Required before ConditionValues is checked for Nothing.
                    If Category.ConditionEnabledSpecified And (Category.ConditionEnabled = eBay.Service.Core.Soap.ConditionEnabledCodeType.Enabled Or _
                                                               Category.ConditionEnabled = eBay.Service.Core.Soap.ConditionEnabledCodeType.Required) _
                                             AndAlso Not Category.ConditionValues Is Nothing Then

                        For Each cndn As eBay.Service.Core.Soap.ConditionType In Category.ConditionValues.Condition
                            Dim _conditionId As Integer = 0
                            Dim _conditionDisplayName As String = ""
                            If cndn.IDSpecified Then
                                _conditionId = cndn.ID
                                _conditionDisplayName = cndn.DisplayName
                            End If
                            Dim _items As New ComboListBox(_conditionDisplayName, _conditionId)
                            _returnValue.Add(_items)
                        Next

                    End If


                Next i
            End If


        Catch ex As Exception
            Return _returnValue
        End Try

        Return _returnValue

    End Function

    ''' <summary>
    ''' Holds one saved listing together with the conditions its category allows, each entry built
    ''' from a display name and a condition id.
    ''' </summary>
    Public Structure itemConditionUpdateType
        Public savedListingId As Integer
        Public categoryId As Integer
        Public itemTitle As String
        Public itemStartPrice As Decimal
        Public conditions As Collection
        Public sku As String
    End Structure


End Class
