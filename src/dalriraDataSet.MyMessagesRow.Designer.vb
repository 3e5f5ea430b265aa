Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MyMessagesRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertRead() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertReadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertRead' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertReadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertReceiveDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertReceiveDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertReceiveDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertReceiveDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertRecipientUserID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertRecipientUserIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertRecipientUserID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertRecipientUserIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertResolutionDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertResolutionDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertResolutionDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertResolutionDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertResolutionStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertResolutionStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertResolutionStatus' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertResolutionStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertResponseEnabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertResponseEnabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertResponseEnabled' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertResponseEnabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertResponseURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertResponseURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertResponseURL' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertResponseURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertUserResponseDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertUserResponseDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertUserResponseDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertUserResponseDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertSender() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertSenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertSender' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertSenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertSubject() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertSubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertSubject' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertSubjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AlertText() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.AlertTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AlertText' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.AlertTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesContentType() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesContentTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesContentType' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesContentTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesCreationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesCreationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesCreationDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesCreationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesExpirationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesExpirationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesExpirationDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesExpirationDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesExternalMessageID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesExternalMessageIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesExternalMessageID' in table 'MyMessages' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesExternalMessageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesFlagged() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesFlaggedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesFlagged' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesFlaggedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesMessageID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesMessageIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesMessageID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesMessageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesRead() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesReadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesRead' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesReadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesReceiveDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesReceiveDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesReceiveDate' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesReceiveDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesRecipientID() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesRecipientIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesRecipientID' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesRecipientIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesResponseEnabled() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesResponseEnabledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesResponseEnabled' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesResponseEnabledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesResponseURL() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesResponseURLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesResponseURL' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesResponseURLColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesUserResponseDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesUserResponseDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesUserResponseDate' in table 'MyMessages' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesUserResponseDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesSender() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesSenderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesSender' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesSenderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesSendToName() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesSendToNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesSendToName' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesSendToNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesSubject() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesSubjectColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesSubject' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesSubjectColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MessagesText() As String
            Get
                Try 
                    Return CType(Me(Me.tableMyMessages.MessagesTextColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MessagesText' in table 'MyMessages' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMyMessages.MessagesTextColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserIDNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.UserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserIDNull()
            Me(Me.tableMyMessages.UserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeletedNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.DeletedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeletedNull()
            Me(Me.tableMyMessages.DeletedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFolderIDNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.FolderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFolderIDNull()
            Me(Me.tableMyMessages.FolderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertAlertIDNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertAlertIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertAlertIDNull()
            Me(Me.tableMyMessages.AlertAlertIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertActionURLNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertActionURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertActionURLNull()
            Me(Me.tableMyMessages.AlertActionURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertCreationDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertCreationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertCreationDateNull()
            Me(Me.tableMyMessages.AlertCreationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertExpirationDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertExpirationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertExpirationDateNull()
            Me(Me.tableMyMessages.AlertExpirationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertUserForwardDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertUserForwardDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertUserForwardDateNull()
            Me(Me.tableMyMessages.AlertUserForwardDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertIsTimedResolutionNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertIsTimedResolutionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertIsTimedResolutionNull()
            Me(Me.tableMyMessages.AlertIsTimedResolutionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertItemIDNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertItemIDNull()
            Me(Me.tableMyMessages.AlertItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertLastReadDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertLastReadDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertLastReadDateNull()
            Me(Me.tableMyMessages.AlertLastReadDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertPriorityNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertPriorityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertPriorityNull()
            Me(Me.tableMyMessages.AlertPriorityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertReadNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertReadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertReadNull()
            Me(Me.tableMyMessages.AlertReadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertReceiveDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertReceiveDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertReceiveDateNull()
            Me(Me.tableMyMessages.AlertReceiveDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertRecipientUserIDNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertRecipientUserIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertRecipientUserIDNull()
            Me(Me.tableMyMessages.AlertRecipientUserIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertResolutionDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertResolutionDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertResolutionDateNull()
            Me(Me.tableMyMessages.AlertResolutionDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertResolutionStatusNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertResolutionStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertResolutionStatusNull()
            Me(Me.tableMyMessages.AlertResolutionStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertResponseEnabledNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertResponseEnabledColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertResponseEnabledNull()
            Me(Me.tableMyMessages.AlertResponseEnabledColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertResponseURLNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertResponseURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertResponseURLNull()
            Me(Me.tableMyMessages.AlertResponseURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertUserResponseDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertUserResponseDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertUserResponseDateNull()
            Me(Me.tableMyMessages.AlertUserResponseDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertSenderNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertSenderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertSenderNull()
            Me(Me.tableMyMessages.AlertSenderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertSubjectNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertSubjectColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertSubjectNull()
            Me(Me.tableMyMessages.AlertSubjectColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAlertTextNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.AlertTextColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAlertTextNull()
            Me(Me.tableMyMessages.AlertTextColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessagesContentTypeNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.MessagesContentTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMessagesContentTypeNull()
            Me(Me.tableMyMessages.MessagesContentTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessagesCreationDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.MessagesCreationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMessagesCreationDateNull()
            Me(Me.tableMyMessages.MessagesCreationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessagesExpirationDateNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.MessagesExpirationDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMessagesExpirationDateNull()
            Me(Me.tableMyMessages.MessagesExpirationDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMessagesExternalMessageIDNull() As Boolean
            Return Me.IsNull(Me.tableMyMessages.MessagesExternalMessageIDColumn)
        End Function
        
    End Class
    
End Class
