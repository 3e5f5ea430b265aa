Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ItemSpecificsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecificsName() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemSpecifics.SpecificsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecificsName' in table 'ItemSpecifics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemSpecifics.SpecificsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecificsId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItemSpecifics.SpecificsIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecificsId' in table 'ItemSpecifics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemSpecifics.SpecificsIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecificsValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableItemSpecifics.SpecificsValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecificsValue' in table 'ItemSpecifics' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemSpecifics.SpecificsValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemIdNull() As Boolean
            Return Me.IsNull(Me.tableItemSpecifics.ItemIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemIdNull()
            Me(Me.tableItemSpecifics.ItemIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecificsNameNull() As Boolean
            Return Me.IsNull(Me.tableItemSpecifics.SpecificsNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecificsNameNull()
            Me(Me.tableItemSpecifics.SpecificsNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecificsIdNull() As Boolean
            Return Me.IsNull(Me.tableItemSpecifics.SpecificsIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecificsIdNull()
            Me(Me.tableItemSpecifics.SpecificsIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecificsValueNull() As Boolean
            Return Me.IsNull(Me.tableItemSpecifics.SpecificsValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecificsValueNull()
            Me(Me.tableItemSpecifics.SpecificsValueColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ItemsShipToLocationsRow
        Inherits Global.System.Data.DataRow
        
        Private tableItemsShipToLocations As ItemsShipToLocationsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItemsShipToLocations = CType(Me.Table,ItemsShipToLocationsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SavedItemId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItemsShipToLocations.SavedItemIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SavedItemId' in table 'ItemsShipToLocations' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemsShipToLocations.SavedItemIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipToLocationId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItemsShipToLocations.ShipToLocationIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipToLocationId' in table 'ItemsShipToLocations' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItemsShipToLocations.ShipToLocationIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSavedItemIdNull() As Boolean
            Return Me.IsNull(Me.tableItemsShipToLocations.SavedItemIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSavedItemIdNull()
            Me(Me.tableItemsShipToLocations.SavedItemIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipToLocationIdNull() As Boolean
            Return Me.IsNull(Me.tableItemsShipToLocations.ShipToLocationIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipToLocationIdNull()
            Me(Me.tableItemsShipToLocations.ShipToLocationIdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LastUpdatesRow
        Inherits Global.System.Data.DataRow
        
        Private tableLastUpdates As LastUpdatesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLastUpdates = CType(Me.Table,LastUpdatesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetSelling() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetSellingColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetSelling' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetSellingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetSold() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetSoldColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetSold' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetSoldColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetFeedback() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetFeedbackColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetFeedback' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetFeedbackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetAllBidders() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetAllBiddersColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetAllBidders' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetAllBiddersColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetWatching() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetWatchingColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetWatching' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetWatchingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetSearching() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetSearchingColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetSearching' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetSearchingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetBidding() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetBiddingColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetBidding' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetBiddingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetBuying() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetBuyingColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetBuying' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetBuyingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GetSellerList() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLastUpdates.GetSellerListColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GetSellerList' in table 'LastUpdates' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLastUpdates.GetSellerListColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableLastUpdates.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetSellingNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetSellingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetSellingNull()
            Me(Me.tableLastUpdates.GetSellingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetSoldNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetSoldColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetSoldNull()
            Me(Me.tableLastUpdates.GetSoldColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetFeedbackNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetFeedbackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetFeedbackNull()
            Me(Me.tableLastUpdates.GetFeedbackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetAllBiddersNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetAllBiddersColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetAllBiddersNull()
            Me(Me.tableLastUpdates.GetAllBiddersColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetWatchingNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetWatchingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetWatchingNull()
            Me(Me.tableLastUpdates.GetWatchingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetSearchingNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetSearchingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetSearchingNull()
            Me(Me.tableLastUpdates.GetSearchingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetBiddingNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetBiddingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetBiddingNull()
            Me(Me.tableLastUpdates.GetBiddingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetBuyingNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetBuyingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetBuyingNull()
            Me(Me.tableLastUpdates.GetBuyingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGetSellerListNull() As Boolean
            Return Me.IsNull(Me.tableLastUpdates.GetSellerListColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGetSellerListNull()
            Me(Me.tableLastUpdates.GetSellerListColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ListedAttributesRow
        Inherits Global.System.Data.DataRow
        
        Private tableListedAttributes As ListedAttributesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListedAttributes = CType(Me.Table,ListedAttributesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttSetId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedAttributes.AttSetIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttSetId' in table 'ListedAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttributes.AttSetIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecificsId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedAttributes.SpecificsIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecificsId' in table 'ListedAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttributes.SpecificsIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecificsName() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedAttributes.SpecificsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecificsName' in table 'ListedAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttributes.SpecificsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SpecificsValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableListedAttributes.SpecificsValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SpecificsValue' in table 'ListedAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttributes.SpecificsValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttributeId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedAttributes.AttributeIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttributeId' in table 'ListedAttributes' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttributes.AttributeIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttSetIdNull() As Boolean
            Return Me.IsNull(Me.tableListedAttributes.AttSetIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttSetIdNull()
            Me(Me.tableListedAttributes.AttSetIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecificsIdNull() As Boolean
            Return Me.IsNull(Me.tableListedAttributes.SpecificsIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecificsIdNull()
            Me(Me.tableListedAttributes.SpecificsIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecificsNameNull() As Boolean
            Return Me.IsNull(Me.tableListedAttributes.SpecificsNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecificsNameNull()
            Me(Me.tableListedAttributes.SpecificsNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSpecificsValueNull() As Boolean
            Return Me.IsNull(Me.tableListedAttributes.SpecificsValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSpecificsValueNull()
            Me(Me.tableListedAttributes.SpecificsValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttributeIdNull() As Boolean
            Return Me.IsNull(Me.tableListedAttributes.AttributeIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttributeIdNull()
            Me(Me.tableListedAttributes.AttributeIdColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ListedAttSetRow
        Inherits Global.System.Data.DataRow
        
        Private tableListedAttSet As ListedAttSetDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListedAttSet = CType(Me.Table,ListedAttSetDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttSetId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedAttSet.AttSetIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AttSetId' in table 'ListedAttSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttSet.AttSetIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SavedItemId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedAttSet.SavedItemIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SavedItemId' in table 'ListedAttSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttSet.SavedItemIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedAttSet.CategoryIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryId' in table 'ListedAttSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttSet.CategoryIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Primary() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListedAttSet.PrimaryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Primary' in table 'ListedAttSet' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedAttSet.PrimaryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttSetIdNull() As Boolean
            Return Me.IsNull(Me.tableListedAttSet.AttSetIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttSetIdNull()
            Me(Me.tableListedAttSet.AttSetIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSavedItemIdNull() As Boolean
            Return Me.IsNull(Me.tableListedAttSet.SavedItemIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSavedItemIdNull()
            Me(Me.tableListedAttSet.SavedItemIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIdNull() As Boolean
            Return Me.IsNull(Me.tableListedAttSet.CategoryIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIdNull()
            Me(Me.tableListedAttSet.CategoryIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrimaryNull() As Boolean
            Return Me.IsNull(Me.tableListedAttSet.PrimaryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrimaryNull()
            Me(Me.tableListedAttSet.PrimaryColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListedItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableListedItems As ListedItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListedItems = CType(Me.Table,ListedItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SavedItemID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableListedItems.SavedItemIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SavedItemID' in table 'ListedItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListedItems.SavedItemIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
