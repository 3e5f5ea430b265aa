Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PopularKeywordsResultsRow
        Inherits Global.System.Data.DataRow
        
        Private tablePopularKeywordsResults As PopularKeywordsResultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePopularKeywordsResults = CType(Me.Table,PopularKeywordsResultsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CategoryId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePopularKeywordsResults.CategoryIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CategoryId' in table 'PopularKeywordsResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePopularKeywordsResults.CategoryIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Keyword() As String
            Get
                Try 
                    Return CType(Me(Me.tablePopularKeywordsResults.KeywordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Keyword' in table 'PopularKeywordsResults' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePopularKeywordsResults.KeywordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryIdNull() As Boolean
            Return Me.IsNull(Me.tablePopularKeywordsResults.CategoryIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryIdNull()
            Me(Me.tablePopularKeywordsResults.CategoryIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsKeywordNull() As Boolean
            Return Me.IsNull(Me.tablePopularKeywordsResults.KeywordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetKeywordNull()
            Me(Me.tablePopularKeywordsResults.KeywordColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PostageRow
        Inherits Global.System.Data.DataRow
        
        Private tablePostage As PostageDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePostage = CType(Me.Table,PostageDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePostage.PostageIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageID' in table 'Postage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostage.PostageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageType() As String
            Get
                Try 
                    Return CType(Me(Me.tablePostage.PostageTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageType' in table 'Postage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostage.PostageTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageIDNull() As Boolean
            Return Me.IsNull(Me.tablePostage.PostageIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageIDNull()
            Me(Me.tablePostage.PostageIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageTypeNull() As Boolean
            Return Me.IsNull(Me.tablePostage.PostageTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageTypeNull()
            Me(Me.tablePostage.PostageTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PostToLocationsRow
        Inherits Global.System.Data.DataRow
        
        Private tablePostToLocations As PostToLocationsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePostToLocations = CType(Me.Table,PostToLocationsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostToLocationsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.PostToLocationsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostToLocationsID' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.PostToLocationsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Worldwide() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.WorldwideColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Worldwide' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.WorldwideColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NorthSouthAmerica() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.NorthSouthAmericaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NorthSouthAmerica' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.NorthSouthAmericaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitedStates() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.UnitedStatesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitedStates' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.UnitedStatesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Canada() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.CanadaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Canada' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.CanadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Europe() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.EuropeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Europe' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.EuropeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EuropeanUnion() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.EuropeanUnionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EuropeanUnion' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.EuropeanUnionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ireland() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.IrelandColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Ireland' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.IrelandColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property France() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.FranceColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'France' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.FranceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Germany() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.GermanyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Germany' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.GermanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Asia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.AsiaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Asia' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.AsiaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Australia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.AustraliaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Australia' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.AustraliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Japan() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.JapanColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Japan' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.JapanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocalPickupOnly() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePostToLocations.LocalPickupOnlyColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocalPickupOnly' in table 'PostToLocations' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePostToLocations.LocalPickupOnlyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostToLocationsIDNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.PostToLocationsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostToLocationsIDNull()
            Me(Me.tablePostToLocations.PostToLocationsIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorldwideNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.WorldwideColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorldwideNull()
            Me(Me.tablePostToLocations.WorldwideColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNorthSouthAmericaNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.NorthSouthAmericaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNorthSouthAmericaNull()
            Me(Me.tablePostToLocations.NorthSouthAmericaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitedStatesNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.UnitedStatesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitedStatesNull()
            Me(Me.tablePostToLocations.UnitedStatesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCanadaNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.CanadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCanadaNull()
            Me(Me.tablePostToLocations.CanadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEuropeNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.EuropeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEuropeNull()
            Me(Me.tablePostToLocations.EuropeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEuropeanUnionNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.EuropeanUnionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEuropeanUnionNull()
            Me(Me.tablePostToLocations.EuropeanUnionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIrelandNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.IrelandColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIrelandNull()
            Me(Me.tablePostToLocations.IrelandColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFranceNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.FranceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFranceNull()
            Me(Me.tablePostToLocations.FranceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGermanyNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.GermanyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGermanyNull()
            Me(Me.tablePostToLocations.GermanyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAsiaNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.AsiaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAsiaNull()
            Me(Me.tablePostToLocations.AsiaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAustraliaNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.AustraliaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAustraliaNull()
            Me(Me.tablePostToLocations.AustraliaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsJapanNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.JapanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetJapanNull()
            Me(Me.tablePostToLocations.JapanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLocalPickupOnlyNull() As Boolean
            Return Me.IsNull(Me.tablePostToLocations.LocalPickupOnlyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLocalPickupOnlyNull()
            Me(Me.tablePostToLocations.LocalPickupOnlyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PreferencesRow
        Inherits Global.System.Data.DataRow
        
        Private tablePreferences As PreferencesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePreferences = CType(Me.Table,PreferencesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreferenceID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PreferenceIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreferenceID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PreferenceIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostageID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PostageIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostageID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PostageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostToLocationsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PostToLocationsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostToLocationsID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PostToLocationsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentInstructionsID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PaymentInstructionsIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentInstructionsID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PaymentInstructionsIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnsPolicyID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.ReturnsPolicyIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnsPolicyID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.ReturnsPolicyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PreferenceName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PreferenceNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PreferenceName' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PreferenceNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaypalID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PaypalIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaypalID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PaypalIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePreferences.PaymentIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentID' in table 'Preferences' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePreferences.PaymentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreferenceIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PreferenceIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreferenceIDNull()
            Me(Me.tablePreferences.PreferenceIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostageIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PostageIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostageIDNull()
            Me(Me.tablePreferences.PostageIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostToLocationsIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PostToLocationsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostToLocationsIDNull()
            Me(Me.tablePreferences.PostToLocationsIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentInstructionsIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PaymentInstructionsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentInstructionsIDNull()
            Me(Me.tablePreferences.PaymentInstructionsIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnsPolicyIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.ReturnsPolicyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnsPolicyIDNull()
            Me(Me.tablePreferences.ReturnsPolicyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreferenceNameNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.PreferenceNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreferenceNameNull()
            Me(Me.tablePreferences.PreferenceNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tablePreferences.UserIDColumn)
        End Function
        
    End Class
    
End Class
