Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PreferencesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablePreferences.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaypalIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PaypalIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaypalIDNull()
            Me(Me.tablePreferences.PaypalIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PaymentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentIDNull()
            Me(Me.tablePreferences.PaymentIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PreviousCategoriesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePreviousCategories As PreviousCategoriesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePreviousCategories = CType(Me.Table,PreviousCategoriesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreviousCategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreviousCategories.PreviousCategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreviousCategoryID' in table 'PreviousCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreviousCategories.PreviousCategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreviousCategories.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'PreviousCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreviousCategories.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreviousCategories.CategoryNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryName' in table 'PreviousCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreviousCategories.CategoryNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreviousCategories.CategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryID' in table 'PreviousCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreviousCategories.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastTimeUsed() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePreviousCategories.LastTimeUsedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastTimeUsed' in table 'PreviousCategories' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreviousCategories.LastTimeUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreviousCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tablePreviousCategories.PreviousCategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreviousCategoryIDNull()
            Me(Me.tablePreviousCategories.PreviousCategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablePreviousCategories.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tablePreviousCategories.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNameNull() As Boolean
            Return Me.IsNull(Me.tablePreviousCategories.CategoryNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNameNull()
            Me(Me.tablePreviousCategories.CategoryNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tablePreviousCategories.CategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIDNull()
            Me(Me.tablePreviousCategories.CategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastTimeUsedNull() As Boolean
            Return Me.IsNull(Me.tablePreviousCategories.LastTimeUsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastTimeUsedNull()
            Me(Me.tablePreviousCategories.LastTimeUsedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReturnsPolicyRow
        Inherits Global.System.Data.DataRow
        
        Private tableReturnsPolicy As ReturnsPolicyDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReturnsPolicy = CType(Me.Table,ReturnsPolicyDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsPolicyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableReturnsPolicy.ReturnsPolicyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsPolicyID' in table 'ReturnsPolicy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReturnsPolicy.ReturnsPolicyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsPolicy() As String
            Get
                Try 
                    Return CType(Me(Me.tableReturnsPolicy.ReturnsPolicyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsPolicy' in table 'ReturnsPolicy' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReturnsPolicy.ReturnsPolicyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnsPolicyIDNull() As Boolean
            Return Me.IsNull(Me.tableReturnsPolicy.ReturnsPolicyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnsPolicyIDNull()
            Me(Me.tableReturnsPolicy.ReturnsPolicyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnsPolicyNull() As Boolean
            Return Me.IsNull(Me.tableReturnsPolicy.ReturnsPolicyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnsPolicyNull()
            Me(Me.tableReturnsPolicy.ReturnsPolicyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SearchesRow
        Inherits Global.System.Data.DataRow
        
        Private tableSearches As SearchesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSearches = CType(Me.Table,SearchesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSearches.SearchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SearchID' in table 'Searches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearches.SearchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchString() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearches.SearchStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SearchString' in table 'Searches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearches.SearchStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InitialSearchTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearches.InitialSearchTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InitialSearchTime' in table 'Searches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearches.InitialSearchTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastSearchTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableSearches.LastSearchTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastSearchTime' in table 'Searches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearches.LastSearchTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSearches.CategoryIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryID' in table 'Searches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearches.CategoryIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSearches.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'Searches' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearches.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchIDNull() As Boolean
            Return Me.IsNull(Me.tableSearches.SearchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchIDNull()
            Me(Me.tableSearches.SearchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchStringNull() As Boolean
            Return Me.IsNull(Me.tableSearches.SearchStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchStringNull()
            Me(Me.tableSearches.SearchStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInitialSearchTimeNull() As Boolean
            Return Me.IsNull(Me.tableSearches.InitialSearchTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInitialSearchTimeNull()
            Me(Me.tableSearches.InitialSearchTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastSearchTimeNull() As Boolean
            Return Me.IsNull(Me.tableSearches.LastSearchTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastSearchTimeNull()
            Me(Me.tableSearches.LastSearchTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIDNull() As Boolean
            Return Me.IsNull(Me.tableSearches.CategoryIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIDNull()
            Me(Me.tableSearches.CategoryIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableSearches.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableSearches.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class SearchResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tableSearchResults As SearchResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSearchResults = CType(Me.Table,SearchResultsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SearchID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSearchResults.SearchIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SearchID' in table 'SearchResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchResults.SearchIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableSearchResults.ItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'SearchResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSearchResults.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSearchIDNull() As Boolean
            Return Me.IsNull(Me.tableSearchResults.SearchIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSearchIDNull()
            Me(Me.tableSearchResults.SearchIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tableSearchResults.ItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemIDNull()
            Me(Me.tableSearchResults.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ShipGroupsRow
        Inherits Global.System.Data.DataRow
        
        Private tableShipGroups As ShipGroupsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShipGroups = CType(Me.Table,ShipGroupsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShipGroups.SiteIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteId' in table 'ShipGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipGroups.SiteIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipGroupId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShipGroups.ShipGroupIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipGroupId' in table 'ShipGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipGroups.ShipGroupIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipGroupName() As String
            Get
                Try 
                    Return CType(Me(Me.tableShipGroups.ShipGroupNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipGroupName' in table 'ShipGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipGroups.ShipGroupNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RadLocalOption() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableShipGroups.RadLocalOptionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RadLocalOption' in table 'ShipGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipGroups.RadLocalOptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RadShipOption() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableShipGroups.RadShipOptionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RadShipOption' in table 'ShipGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipGroups.RadShipOptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorldwideGroup() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableShipGroups.WorldwideGroupColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorldwideGroup' in table 'ShipGroups' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipGroups.WorldwideGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteIdNull() As Boolean
            Return Me.IsNull(Me.tableShipGroups.SiteIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteIdNull()
            Me(Me.tableShipGroups.SiteIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipGroupIdNull() As Boolean
            Return Me.IsNull(Me.tableShipGroups.ShipGroupIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipGroupIdNull()
            Me(Me.tableShipGroups.ShipGroupIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShipGroupNameNull() As Boolean
            Return Me.IsNull(Me.tableShipGroups.ShipGroupNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShipGroupNameNull()
            Me(Me.tableShipGroups.ShipGroupNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRadLocalOptionNull() As Boolean
            Return Me.IsNull(Me.tableShipGroups.RadLocalOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRadLocalOptionNull()
            Me(Me.tableShipGroups.RadLocalOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRadShipOptionNull() As Boolean
            Return Me.IsNull(Me.tableShipGroups.RadShipOptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRadShipOptionNull()
            Me(Me.tableShipGroups.RadShipOptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorldwideGroupNull() As Boolean
            Return Me.IsNull(Me.tableShipGroups.WorldwideGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorldwideGroupNull()
            Me(Me.tableShipGroups.WorldwideGroupColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ShipLocationsRow
        Inherits Global.System.Data.DataRow
        
        Private tableShipLocations As ShipLocationsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShipLocations = CType(Me.Table,ShipLocationsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.SiteIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteId' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.SiteIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipToLocationId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.ShipToLocationIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipToLocationId' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.ShipToLocationIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipToLocationText() As String
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.ShipToLocationTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipToLocationText' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.ShipToLocationTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipToLocationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableShipLocations.ShipToLocationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipToLocationName' in table 'ShipLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShipLocations.ShipToLocationNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
