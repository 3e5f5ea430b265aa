Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class eBayUsersRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CityName() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.CityNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CityName' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.CityNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StateOrProvince() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.StateOrProvinceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StateOrProvince' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.StateOrProvinceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PostalCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.PostalCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PostalCode' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.PostalCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Country() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.CountryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Country' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.CountryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CountryName() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.CountryNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CountryName' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.CountryNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackScore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.FeedbackScoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackScore' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.FeedbackScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GoodStanding() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.GoodStandingColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GoodStanding' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.GoodStandingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrivateFeedback() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.PrivateFeedbackColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrivateFeedback' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.PrivateFeedbackColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackRatingStar() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.FeedbackRatingStarColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackRatingStar' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.FeedbackRatingStarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDVerified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.IDVerifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IDVerified' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.IDVerifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NewUser() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.NewUserColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NewUser' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.NewUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RegistrationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.RegistrationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RegistrationDate' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.RegistrationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Site() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.SiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Site' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.SiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Status() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.StatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Status' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.StatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIDChanged() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.UserIDChangedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserIDChanged' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.UserIDChangedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIDLastChanged() As Date
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.UserIDLastChangedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserIDLastChanged' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.UserIDLastChangedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VATStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.VATStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VATStatus' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.VATStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniqueNegativeFeedbackCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.UniqueNegativeFeedbackCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UniqueNegativeFeedbackCount' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.UniqueNegativeFeedbackCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UniquePositiveFeedbackCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.UniquePositiveFeedbackCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UniquePositiveFeedbackCount' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.UniquePositiveFeedbackCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AnalysisScore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.AnalysisScoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AnalysisScore' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.AnalysisScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaidTimeSpecified() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.PaidTimeSpecifiedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaidTimeSpecified' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.PaidTimeSpecifiedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaidTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableeBayUsers.PaidTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaidTime' in table 'eBayUsers' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableeBayUsers.PaidTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExtUserIDNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.ExtUserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExtUserIDNull()
            Me(Me.tableeBayUsers.ExtUserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableeBayUsers.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsebayUserIDNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.ebayUserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetebayUserIDNull()
            Me(Me.tableeBayUsers.ebayUserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IseMailNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.eMailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SeteMailNull()
            Me(Me.tableeBayUsers.eMailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsListingIDNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.ListingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetListingIDNull()
            Me(Me.tableeBayUsers.ListingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressOwnerNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.AddressOwnerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressOwnerNull()
            Me(Me.tableeBayUsers.AddressOwnerColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressRecordTypeNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.AddressRecordTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressRecordTypeNull()
            Me(Me.tableeBayUsers.AddressRecordTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNameNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.NameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNameNull()
            Me(Me.tableeBayUsers.NameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.PhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneNull()
            Me(Me.tableeBayUsers.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStreetNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.StreetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStreetNull()
            Me(Me.tableeBayUsers.StreetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStreet1Null() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.Street1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStreet1Null()
            Me(Me.tableeBayUsers.Street1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStreet2Null() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.Street2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStreet2Null()
            Me(Me.tableeBayUsers.Street2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCityNameNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.CityNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCityNameNull()
            Me(Me.tableeBayUsers.CityNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateOrProvinceNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.StateOrProvinceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateOrProvinceNull()
            Me(Me.tableeBayUsers.StateOrProvinceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPostalCodeNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.PostalCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPostalCodeNull()
            Me(Me.tableeBayUsers.PostalCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.CountryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryNull()
            Me(Me.tableeBayUsers.CountryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCountryNameNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.CountryNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCountryNameNull()
            Me(Me.tableeBayUsers.CountryNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackScoreNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.FeedbackScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackScoreNull()
            Me(Me.tableeBayUsers.FeedbackScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGoodStandingNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.GoodStandingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGoodStandingNull()
            Me(Me.tableeBayUsers.GoodStandingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrivateFeedbackNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.PrivateFeedbackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrivateFeedbackNull()
            Me(Me.tableeBayUsers.PrivateFeedbackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackRatingStarNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.FeedbackRatingStarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackRatingStarNull()
            Me(Me.tableeBayUsers.FeedbackRatingStarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDVerifiedNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.IDVerifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDVerifiedNull()
            Me(Me.tableeBayUsers.IDVerifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewUserNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.NewUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewUserNull()
            Me(Me.tableeBayUsers.NewUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRegistrationDateNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.RegistrationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRegistrationDateNull()
            Me(Me.tableeBayUsers.RegistrationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSiteNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.SiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSiteNull()
            Me(Me.tableeBayUsers.SiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatusNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.StatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatusNull()
            Me(Me.tableeBayUsers.StatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDChangedNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.UserIDChangedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDChangedNull()
            Me(Me.tableeBayUsers.UserIDChangedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDLastChangedNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.UserIDLastChangedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDLastChangedNull()
            Me(Me.tableeBayUsers.UserIDLastChangedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVATStatusNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.VATStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVATStatusNull()
            Me(Me.tableeBayUsers.VATStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUniqueNegativeFeedbackCountNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.UniqueNegativeFeedbackCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUniqueNegativeFeedbackCountNull()
            Me(Me.tableeBayUsers.UniqueNegativeFeedbackCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUniquePositiveFeedbackCountNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.UniquePositiveFeedbackCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUniquePositiveFeedbackCountNull()
            Me(Me.tableeBayUsers.UniquePositiveFeedbackCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAnalysisScoreNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.AnalysisScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAnalysisScoreNull()
            Me(Me.tableeBayUsers.AnalysisScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaidTimeSpecifiedNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.PaidTimeSpecifiedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaidTimeSpecifiedNull()
            Me(Me.tableeBayUsers.PaidTimeSpecifiedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaidTimeNull() As Boolean
            Return Me.IsNull(Me.tableeBayUsers.PaidTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaidTimeNull()
            Me(Me.tableeBayUsers.PaidTimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FeedbackRow
        Inherits Global.System.Data.DataRow
        
        Private tableFeedback As FeedbackDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFeedback = CType(Me.Table,FeedbackDataTable)
        End Sub
        
    End Class
    
End Class
