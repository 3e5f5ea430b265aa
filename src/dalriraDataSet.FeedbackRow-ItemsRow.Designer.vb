Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FeedbackRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.FeedbackIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackID' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.FeedbackIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.UserIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserID' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.UserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentingUser() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.CommentingUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentingUser' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.CommentingUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentingUserScore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.CommentingUserScoreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentingUserScore' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.CommentingUserScoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentReplaced() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.CommentReplacedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentReplaced' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.CommentReplacedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentText() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.CommentTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentText' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.CommentTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.CommentTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentTime' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.CommentTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CommentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.CommentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CommentType' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.CommentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IntFeedbackID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.IntFeedbackIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IntFeedbackID' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.IntFeedbackIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackResponse() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.FeedbackResponseColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackResponse' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.FeedbackResponseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Followup() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.FollowupColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Followup' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.FollowupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FollowupReplaced() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.FollowupReplacedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FollowupReplaced' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.FollowupReplacedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.ItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.ItemPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemPrice' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.ItemPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.ItemTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemTitle' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.ItemTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ResponseReplaced() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.ResponseReplacedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ResponseReplaced' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.ResponseReplacedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Role() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.RoleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Role' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.RoleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TransactionID() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedback.TransactionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransactionID' in table 'Feedback' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedback.TransactionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackIDNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.FeedbackIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackIDNull()
            Me(Me.tableFeedback.FeedbackIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableFeedback.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentingUserNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.CommentingUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentingUserNull()
            Me(Me.tableFeedback.CommentingUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentingUserScoreNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.CommentingUserScoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentingUserScoreNull()
            Me(Me.tableFeedback.CommentingUserScoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentReplacedNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.CommentReplacedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentReplacedNull()
            Me(Me.tableFeedback.CommentReplacedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentTextNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.CommentTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentTextNull()
            Me(Me.tableFeedback.CommentTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentTimeNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.CommentTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentTimeNull()
            Me(Me.tableFeedback.CommentTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentTypeNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.CommentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentTypeNull()
            Me(Me.tableFeedback.CommentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIntFeedbackIDNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.IntFeedbackIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIntFeedbackIDNull()
            Me(Me.tableFeedback.IntFeedbackIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackResponseNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.FeedbackResponseColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackResponseNull()
            Me(Me.tableFeedback.FeedbackResponseColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFollowupNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.FollowupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFollowupNull()
            Me(Me.tableFeedback.FollowupColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFollowupReplacedNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.FollowupReplacedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFollowupReplacedNull()
            Me(Me.tableFeedback.FollowupReplacedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.ItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemIDNull()
            Me(Me.tableFeedback.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemPriceNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.ItemPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemPriceNull()
            Me(Me.tableFeedback.ItemPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemTitleNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.ItemTitleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemTitleNull()
            Me(Me.tableFeedback.ItemTitleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsResponseReplacedNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.ResponseReplacedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetResponseReplacedNull()
            Me(Me.tableFeedback.ResponseReplacedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoleNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.RoleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoleNull()
            Me(Me.tableFeedback.RoleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTransactionIDNull() As Boolean
            Return Me.IsNull(Me.tableFeedback.TransactionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTransactionIDNull()
            Me(Me.tableFeedback.TransactionIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FeedbackTextRow
        Inherits Global.System.Data.DataRow
        
        Private tableFeedbackText As FeedbackTextDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFeedbackText = CType(Me.Table,FeedbackTextDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackTextID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFeedbackText.FeedbackTextIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackTextID' in table 'FeedbackText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedbackText.FeedbackTextIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFeedbackText.FeedbackTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackType' in table 'FeedbackText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedbackText.FeedbackTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackText() As String
            Get
                Try 
                    Return CType(Me(Me.tableFeedbackText.FeedbackTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackText' in table 'FeedbackText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedbackText.FeedbackTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FeedbackBuySell() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFeedbackText.FeedbackBuySellColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FeedbackBuySell' in table 'FeedbackText' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFeedbackText.FeedbackBuySellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackTextIDNull() As Boolean
            Return Me.IsNull(Me.tableFeedbackText.FeedbackTextIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackTextIDNull()
            Me(Me.tableFeedbackText.FeedbackTextIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackTypeNull() As Boolean
            Return Me.IsNull(Me.tableFeedbackText.FeedbackTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackTypeNull()
            Me(Me.tableFeedbackText.FeedbackTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackTextNull() As Boolean
            Return Me.IsNull(Me.tableFeedbackText.FeedbackTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackTextNull()
            Me(Me.tableFeedbackText.FeedbackTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFeedbackBuySellNull() As Boolean
            Return Me.IsNull(Me.tableFeedbackText.FeedbackBuySellColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFeedbackBuySellNull()
            Me(Me.tableFeedbackText.FeedbackBuySellColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableItems As ItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableItems = CType(Me.Table,ItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableItems.ItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableItems.TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Title' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.TitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableItems.SubTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTitle' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.SubTitleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableItems.CurrentPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentPrice' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.CurrentPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableItems.EndTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndTime' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.EndTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BidCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableItems.BidCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BidCount' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.BidCountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoPay() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableItems.AutoPayColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoPay' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.AutoPayColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuyItNowPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableItems.BuyItNowPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuyItNowPrice' in table 'Items' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableItems.BuyItNowPriceColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
