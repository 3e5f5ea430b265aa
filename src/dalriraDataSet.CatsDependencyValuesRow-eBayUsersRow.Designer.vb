Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CatsDependencyValuesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencyValues.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableCatsDependencyValues.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepIDNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencyValues.DepIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepIDNull()
            Me(Me.tableCatsDependencyValues.DepIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDepValueNameNull() As Boolean
            Return Me.IsNull(Me.tableCatsDependencyValues.DepValueNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDepValueNameNull()
            Me(Me.tableCatsDependencyValues.DepValueNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CurrentSettingsRow
        Inherits Global.System.Data.DataRow
        
        Private tableCurrentSettings As CurrentSettingsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCurrentSettings = CType(Me.Table,CurrentSettingsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentUserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCurrentSettings.CurrentUserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentUserID' in table 'CurrentSettings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCurrentSettings.CurrentUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewUserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCurrentSettings.NewUserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewUserID' in table 'CurrentSettings' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCurrentSettings.NewUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentUserIDNull() As Boolean
            Return Me.IsNull(Me.tableCurrentSettings.CurrentUserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentUserIDNull()
            Me(Me.tableCurrentSettings.CurrentUserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewUserIDNull() As Boolean
            Return Me.IsNull(Me.tableCurrentSettings.NewUserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewUserIDNull()
            Me(Me.tableCurrentSettings.NewUserIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DatabaseVersionRow
        Inherits Global.System.Data.DataRow
        
        Private tableDatabaseVersion As DatabaseVersionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDatabaseVersion = CType(Me.Table,DatabaseVersionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DatabaseVersion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDatabaseVersion.DatabaseVersionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DatabaseVersion' in table 'DatabaseVersion' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDatabaseVersion.DatabaseVersionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDatabaseVersionNull() As Boolean
            Return Me.IsNull(Me.tableDatabaseVersion.DatabaseVersionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDatabaseVersionNull()
            Me(Me.tableDatabaseVersion.DatabaseVersionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class eBayDetails_URLRow
        Inherits Global.System.Data.DataRow
        
        Private tableeBayDetails_URL As eBayDetails_URLDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableeBayDetails_URL = CType(Me.Table,eBayDetails_URLDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SiteId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.SiteIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SiteId' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.SiteIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUpdateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.LastUpdateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUpdateTime' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.LastUpdateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ViewItemURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.ViewItemURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ViewItemURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.ViewItemURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ViewUserURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.ViewUserURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ViewUserURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.ViewUserURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyeBayURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.MyeBayURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MyeBayURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.MyeBayURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyeBayBiddingURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.MyeBayBiddingURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MyeBayBiddingURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.MyeBayBiddingURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyeBayNotWonURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.MyeBayNotWonURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MyeBayNotWonURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.MyeBayNotWonURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyeBayWonURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.MyeBayWonURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MyeBayWonURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.MyeBayWonURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MyeBayWatchingURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.MyeBayWatchingURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MyeBayWatchingURL' in table 'eBayDetails_URL' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.MyeBayWatchingURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eBayStoreURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.eBayStoreURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eBayStoreURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.eBayStoreURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SmallLogoURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.SmallLogoURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SmallLogoURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.SmallLogoURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MediumLogoURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.MediumLogoURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MediumLogoURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.MediumLogoURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LargeLogoURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayDetails_URL.LargeLogoURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LargeLogoURL' in table 'eBayDetails_URL' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayDetails_URL.LargeLogoURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteIdNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.SiteIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteIdNull()
            Me(Me.tableeBayDetails_URL.SiteIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUpdateTimeNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.LastUpdateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUpdateTimeNull()
            Me(Me.tableeBayDetails_URL.LastUpdateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsViewItemURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.ViewItemURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetViewItemURLNull()
            Me(Me.tableeBayDetails_URL.ViewItemURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsViewUserURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.ViewUserURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetViewUserURLNull()
            Me(Me.tableeBayDetails_URL.ViewUserURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMyeBayURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.MyeBayURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMyeBayURLNull()
            Me(Me.tableeBayDetails_URL.MyeBayURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMyeBayBiddingURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.MyeBayBiddingURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMyeBayBiddingURLNull()
            Me(Me.tableeBayDetails_URL.MyeBayBiddingURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMyeBayNotWonURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.MyeBayNotWonURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMyeBayNotWonURLNull()
            Me(Me.tableeBayDetails_URL.MyeBayNotWonURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMyeBayWonURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.MyeBayWonURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMyeBayWonURLNull()
            Me(Me.tableeBayDetails_URL.MyeBayWonURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMyeBayWatchingURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.MyeBayWatchingURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMyeBayWatchingURLNull()
            Me(Me.tableeBayDetails_URL.MyeBayWatchingURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseBayStoreURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.eBayStoreURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteBayStoreURLNull()
            Me(Me.tableeBayDetails_URL.eBayStoreURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSmallLogoURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.SmallLogoURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSmallLogoURLNull()
            Me(Me.tableeBayDetails_URL.SmallLogoURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMediumLogoURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.MediumLogoURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMediumLogoURLNull()
            Me(Me.tableeBayDetails_URL.MediumLogoURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLargeLogoURLNull() As Boolean
            Return Me.IsNull(Me.tableeBayDetails_URL.LargeLogoURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLargeLogoURLNull()
            Me(Me.tableeBayDetails_URL.LargeLogoURLColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class eBayUsersRow
        Inherits Global.System.Data.DataRow
        
        Private tableeBayUsers As eBayUsersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableeBayUsers = CType(Me.Table,eBayUsersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ExtUserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.ExtUserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ExtUserID' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.ExtUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ebayUserID() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.ebayUserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ebayUserID' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.ebayUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property eMail() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.eMailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'eMail' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.eMailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ListingID() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.ListingIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingID' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.ListingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddressOwner() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.AddressOwnerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressOwner' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.AddressOwnerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AddressRecordType() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.AddressRecordTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AddressRecordType' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.AddressRecordTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Name' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.PhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Street() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.StreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Street' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.StreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Street1() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.Street1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Street1' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.Street1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Street2() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.Street2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Street2' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.Street2Column) = value
            End Set
        End Property
        
    End Class
    
End Class
