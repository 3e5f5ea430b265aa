Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListingsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPostalInsuranceCostNull()
            Me(Me.tableListings.PostalInsuranceCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPostageDiscountOfferedNull() As Boolean
            Return Me.IsNull(Me.tableListings.PostageDiscountOfferedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPostageDiscountOfferedNull()
            Me(Me.tableListings.PostageDiscountOfferedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsReturnsAcceptedNull() As Boolean
            Return Me.IsNull(Me.tableListings.ReturnsAcceptedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetReturnsAcceptedNull()
            Me(Me.tableListings.ReturnsAcceptedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsReturnsPolicyIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.ReturnsPolicyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetReturnsPolicyIDNull()
            Me(Me.tableListings.ReturnsPolicyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPaymentInstructionsUsedNull() As Boolean
            Return Me.IsNull(Me.tableListings.PaymentInstructionsUsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPaymentInstructionsUsedNull()
            Me(Me.tableListings.PaymentInstructionsUsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPaymentInstructionsIDNull() As Boolean
            Return Me.IsNull(Me.tableListings.PaymentInstructionsIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPaymentInstructionsIDNull()
            Me(Me.tableListings.PaymentInstructionsIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBidCountNull() As Boolean
            Return Me.IsNull(Me.tableListings.BidCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBidCountNull()
            Me(Me.tableListings.BidCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCurrentPriceNull() As Boolean
            Return Me.IsNull(Me.tableListings.CurrentPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCurrentPriceNull()
            Me(Me.tableListings.CurrentPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBestOfferEnabledNull() As Boolean
            Return Me.IsNull(Me.tableListings.BestOfferEnabledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBestOfferEnabledNull()
            Me(Me.tableListings.BestOfferEnabledColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWatchCountNull() As Boolean
            Return Me.IsNull(Me.tableListings.WatchCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWatchCountNull()
            Me(Me.tableListings.WatchCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMaxWatchCountNull() As Boolean
            Return Me.IsNull(Me.tableListings.MaxWatchCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMaxWatchCountNull()
            Me(Me.tableListings.MaxWatchCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMessageCountNull() As Boolean
            Return Me.IsNull(Me.tableListings.MessageCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMessageCountNull()
            Me(Me.tableListings.MessageCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEndedNull() As Boolean
            Return Me.IsNull(Me.tableListings.EndedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEndedNull()
            Me(Me.tableListings.EndedColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class LostListRow
        Inherits Global.System.Data.DataRow
        
        Private tableLostList As LostListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLostList = CType(Me.Table,LostListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLostList.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'LostList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLostList.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableLostList.ItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'LostList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLostList.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableLostList.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUserIDNull()
            Me(Me.tableLostList.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tableLostList.ItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemIDNull()
            Me(Me.tableLostList.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class MessagesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMessages As MessagesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMessages = CType(Me.Table,MessagesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MessageID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMessages.MessageIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessageID' in table 'Messages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMessages.MessageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMessages.ItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'Messages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMessages.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SenderID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMessages.SenderIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SenderID' in table 'Messages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMessages.SenderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MessageStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableMessages.MessageStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessageStatus' in table 'Messages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMessages.MessageStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property QuestionType() As String
            Get
                Try 
                    Return CType(Me(Me.tableMessages.QuestionTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuestionType' in table 'Messages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMessages.QuestionTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MessageBody() As String
            Get
                Try 
                    Return CType(Me(Me.tableMessages.MessageBodyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessageBody' in table 'Messages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMessages.MessageBodyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMessageIDNull() As Boolean
            Return Me.IsNull(Me.tableMessages.MessageIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMessageIDNull()
            Me(Me.tableMessages.MessageIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tableMessages.ItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemIDNull()
            Me(Me.tableMessages.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSenderIDNull() As Boolean
            Return Me.IsNull(Me.tableMessages.SenderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSenderIDNull()
            Me(Me.tableMessages.SenderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMessageStatusNull() As Boolean
            Return Me.IsNull(Me.tableMessages.MessageStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMessageStatusNull()
            Me(Me.tableMessages.MessageStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQuestionTypeNull() As Boolean
            Return Me.IsNull(Me.tableMessages.QuestionTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQuestionTypeNull()
            Me(Me.tableMessages.QuestionTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMessageBodyNull() As Boolean
            Return Me.IsNull(Me.tableMessages.MessageBodyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMessageBodyNull()
            Me(Me.tableMessages.MessageBodyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class MyeBayRow
        Inherits Global.System.Data.DataRow
        
        Private tableMyeBay As MyeBayDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMyeBay = CType(Me.Table,MyeBayDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EntryType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMyeBay.EntryTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EntryType' in table 'MyeBay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyeBay.EntryTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ListingID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMyeBay.ListingIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ListingID' in table 'MyeBay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyeBay.ListingIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyeBay.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'MyeBay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyeBay.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Price() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableMyeBay.PriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Price' in table 'MyeBay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyeBay.PriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BidCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMyeBay.BidCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BidCount' in table 'MyeBay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyeBay.BidCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EndTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyeBay.EndTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndTime' in table 'MyeBay' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyeBay.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEntryTypeNull() As Boolean
            Return Me.IsNull(Me.tableMyeBay.EntryTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEntryTypeNull()
            Me(Me.tableMyeBay.EntryTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsListingIDNull() As Boolean
            Return Me.IsNull(Me.tableMyeBay.ListingIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetListingIDNull()
            Me(Me.tableMyeBay.ListingIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTitleNull() As Boolean
            Return Me.IsNull(Me.tableMyeBay.TitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTitleNull()
            Me(Me.tableMyeBay.TitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPriceNull() As Boolean
            Return Me.IsNull(Me.tableMyeBay.PriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPriceNull()
            Me(Me.tableMyeBay.PriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBidCountNull() As Boolean
            Return Me.IsNull(Me.tableMyeBay.BidCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBidCountNull()
            Me(Me.tableMyeBay.BidCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEndTimeNull() As Boolean
            Return Me.IsNull(Me.tableMyeBay.EndTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEndTimeNull()
            Me(Me.tableMyeBay.EndTimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class MyMessagesRow
        Inherits Global.System.Data.DataRow
        
        Private tableMyMessages As MyMessagesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMyMessages = CType(Me.Table,MyMessagesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Deleted() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.DeletedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Deleted' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.DeletedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FolderID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.FolderIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FolderID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.FolderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertAlertID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertAlertIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertAlertID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertAlertIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertActionURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertActionURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertActionURL' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertActionURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertCreationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertCreationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertCreationDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertCreationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertExpirationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertExpirationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertExpirationDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertExpirationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertUserForwardDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertUserForwardDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertUserForwardDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertUserForwardDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertIsTimedResolution() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertIsTimedResolutionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertIsTimedResolution' in table 'MyMessages' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertIsTimedResolutionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertItemID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertLastReadDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertLastReadDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertLastReadDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertLastReadDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AlertPriority() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertPriorityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertPriority' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertPriorityColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
