Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MyMessagesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeleted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FolderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFolderID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertAlertIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertAlertID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertActionURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertActionURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertCreationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertCreationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertExpirationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertExpirationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertUserForwardDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertUserForwardDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertIsTimedResolutionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertIsTimedResolution
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertLastReadDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertLastReadDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertPriorityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertPriority
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertReadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertRead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertReceiveDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertReceiveDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertRecipientUserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertRecipientUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertResolutionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertResolutionDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertResolutionStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertResolutionStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertResponseEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertResponseEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertResponseURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertResponseURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertUserResponseDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertUserResponseDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertSenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertSender
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertSubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AlertTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAlertText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesContentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesContentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesCreationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesCreationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesExpirationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesExpirationDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesExternalMessageIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesExternalMessageID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesFlaggedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesFlagged
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesMessageIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesMessageID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesReadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesRead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesReceiveDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesReceiveDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesRecipientIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesRecipientID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesResponseEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesResponseEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesResponseURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesResponseURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesUserResponseDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesUserResponseDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesSenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesSender
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesSendToNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesSendToName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesSubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessagesTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessagesText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As MyMessagesRow
            Get
                Return CType(Me.Rows(index),MyMessagesRow)
            End Get
        End Property
        
        Public Event MyMessagesRowChanging As MyMessagesRowChangeEventHandler
        
        Public Event MyMessagesRowChanged As MyMessagesRowChangeEventHandler
        
        Public Event MyMessagesRowDeleting As MyMessagesRowChangeEventHandler
        
        Public Event MyMessagesRowDeleted As MyMessagesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMyMessagesRow(ByVal row As MyMessagesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMyMessagesRow(ByVal UserID As Integer, ByVal Deleted As Boolean, ByVal FolderID As Integer, ByVal AlertAlertID As Integer, ByVal AlertActionURL As String, ByVal AlertCreationDate As Date, ByVal AlertExpirationDate As Date, ByVal AlertUserForwardDate As Date, ByVal AlertIsTimedResolution As Boolean, ByVal AlertItemID As String, ByVal AlertLastReadDate As Date, ByVal AlertPriority As String, ByVal AlertRead As Boolean, ByVal AlertReceiveDate As Date, ByVal AlertRecipientUserID As String, ByVal AlertResolutionDate As Date, ByVal AlertResolutionStatus As String, ByVal AlertResponseEnabled As Boolean, ByVal AlertResponseURL As String, ByVal AlertUserResponseDate As Date, ByVal AlertSender As String, ByVal AlertSubject As String, ByVal AlertText As String, ByVal MessagesContentType As String, ByVal MessagesCreationDate As Date, ByVal MessagesExpirationDate As Date, ByVal MessagesExternalMessageID As String, ByVal MessagesFlagged As Boolean, ByVal MessagesMessageID As String, ByVal MessagesRead As Boolean, ByVal MessagesReceiveDate As Date, ByVal MessagesRecipientID As String, ByVal MessagesResponseEnabled As Boolean, ByVal MessagesResponseURL As String, ByVal MessagesUserResponseDate As Date, ByVal MessagesSender As String, ByVal MessagesSendToName As String, ByVal MessagesSubject As String, ByVal MessagesText As String) As MyMessagesRow
            Dim rowMyMessagesRow As MyMessagesRow = CType(Me.NewRow,MyMessagesRow)
            Dim columnValuesArray() As Object = New Object() {UserID, Deleted, FolderID, AlertAlertID, AlertActionURL, AlertCreationDate, AlertExpirationDate, AlertUserForwardDate, AlertIsTimedResolution, AlertItemID, AlertLastReadDate, AlertPriority, AlertRead, AlertReceiveDate, AlertRecipientUserID, AlertResolutionDate, AlertResolutionStatus, AlertResponseEnabled, AlertResponseURL, AlertUserResponseDate, AlertSender, AlertSubject, AlertText, MessagesContentType, MessagesCreationDate, MessagesExpirationDate, MessagesExternalMessageID, MessagesFlagged, MessagesMessageID, MessagesRead, MessagesReceiveDate, MessagesRecipientID, MessagesResponseEnabled, MessagesResponseURL, MessagesUserResponseDate, MessagesSender, MessagesSendToName, MessagesSubject, MessagesText}
            rowMyMessagesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMyMessagesRow)
            Return rowMyMessagesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MyMessagesDataTable = CType(MyBase.Clone,MyMessagesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MyMessagesDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnDeleted = MyBase.Columns("Deleted")
            Me.columnFolderID = MyBase.Columns("FolderID")
            Me.columnAlertAlertID = MyBase.Columns("AlertAlertID")
            Me.columnAlertActionURL = MyBase.Columns("AlertActionURL")
            Me.columnAlertCreationDate = MyBase.Columns("AlertCreationDate")
            Me.columnAlertExpirationDate = MyBase.Columns("AlertExpirationDate")
            Me.columnAlertUserForwardDate = MyBase.Columns("AlertUserForwardDate")
            Me.columnAlertIsTimedResolution = MyBase.Columns("AlertIsTimedResolution")
            Me.columnAlertItemID = MyBase.Columns("AlertItemID")
            Me.columnAlertLastReadDate = MyBase.Columns("AlertLastReadDate")
            Me.columnAlertPriority = MyBase.Columns("AlertPriority")
            Me.columnAlertRead = MyBase.Columns("AlertRead")
            Me.columnAlertReceiveDate = MyBase.Columns("AlertReceiveDate")
            Me.columnAlertRecipientUserID = MyBase.Columns("AlertRecipientUserID")
            Me.columnAlertResolutionDate = MyBase.Columns("AlertResolutionDate")
            Me.columnAlertResolutionStatus = MyBase.Columns("AlertResolutionStatus")
            Me.columnAlertResponseEnabled = MyBase.Columns("AlertResponseEnabled")
            Me.columnAlertResponseURL = MyBase.Columns("AlertResponseURL")
            Me.columnAlertUserResponseDate = MyBase.Columns("AlertUserResponseDate")
            Me.columnAlertSender = MyBase.Columns("AlertSender")
            Me.columnAlertSubject = MyBase.Columns("AlertSubject")
            Me.columnAlertText = MyBase.Columns("AlertText")
            Me.columnMessagesContentType = MyBase.Columns("MessagesContentType")
            Me.columnMessagesCreationDate = MyBase.Columns("MessagesCreationDate")
            Me.columnMessagesExpirationDate = MyBase.Columns("MessagesExpirationDate")
            Me.columnMessagesExternalMessageID = MyBase.Columns("MessagesExternalMessageID")
            Me.columnMessagesFlagged = MyBase.Columns("MessagesFlagged")
            Me.columnMessagesMessageID = MyBase.Columns("MessagesMessageID")
            Me.columnMessagesRead = MyBase.Columns("MessagesRead")
            Me.columnMessagesReceiveDate = MyBase.Columns("MessagesReceiveDate")
            Me.columnMessagesRecipientID = MyBase.Columns("MessagesRecipientID")
            Me.columnMessagesResponseEnabled = MyBase.Columns("MessagesResponseEnabled")
            Me.columnMessagesResponseURL = MyBase.Columns("MessagesResponseURL")
            Me.columnMessagesUserResponseDate = MyBase.Columns("MessagesUserResponseDate")
            Me.columnMessagesSender = MyBase.Columns("MessagesSender")
            Me.columnMessagesSendToName = MyBase.Columns("MessagesSendToName")
            Me.columnMessagesSubject = MyBase.Columns("MessagesSubject")
            Me.columnMessagesText = MyBase.Columns("MessagesText")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnDeleted = New Global.System.Data.DataColumn("Deleted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleted)
            Me.columnFolderID = New Global.System.Data.DataColumn("FolderID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFolderID)
            Me.columnAlertAlertID = New Global.System.Data.DataColumn("AlertAlertID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertAlertID)
            Me.columnAlertActionURL = New Global.System.Data.DataColumn("AlertActionURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertActionURL)
            Me.columnAlertCreationDate = New Global.System.Data.DataColumn("AlertCreationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertCreationDate)
            Me.columnAlertExpirationDate = New Global.System.Data.DataColumn("AlertExpirationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertExpirationDate)
            Me.columnAlertUserForwardDate = New Global.System.Data.DataColumn("AlertUserForwardDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertUserForwardDate)
            Me.columnAlertIsTimedResolution = New Global.System.Data.DataColumn("AlertIsTimedResolution", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertIsTimedResolution)
            Me.columnAlertItemID = New Global.System.Data.DataColumn("AlertItemID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertItemID)
            Me.columnAlertLastReadDate = New Global.System.Data.DataColumn("AlertLastReadDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertLastReadDate)
            Me.columnAlertPriority = New Global.System.Data.DataColumn("AlertPriority", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertPriority)
            Me.columnAlertRead = New Global.System.Data.DataColumn("AlertRead", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertRead)
            Me.columnAlertReceiveDate = New Global.System.Data.DataColumn("AlertReceiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertReceiveDate)
            Me.columnAlertRecipientUserID = New Global.System.Data.DataColumn("AlertRecipientUserID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertRecipientUserID)
            Me.columnAlertResolutionDate = New Global.System.Data.DataColumn("AlertResolutionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertResolutionDate)
            Me.columnAlertResolutionStatus = New Global.System.Data.DataColumn("AlertResolutionStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertResolutionStatus)
            Me.columnAlertResponseEnabled = New Global.System.Data.DataColumn("AlertResponseEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertResponseEnabled)
            Me.columnAlertResponseURL = New Global.System.Data.DataColumn("AlertResponseURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertResponseURL)
            Me.columnAlertUserResponseDate = New Global.System.Data.DataColumn("AlertUserResponseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertUserResponseDate)
            Me.columnAlertSender = New Global.System.Data.DataColumn("AlertSender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertSender)
            Me.columnAlertSubject = New Global.System.Data.DataColumn("AlertSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertSubject)
            Me.columnAlertText = New Global.System.Data.DataColumn("AlertText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAlertText)
            Me.columnMessagesContentType = New Global.System.Data.DataColumn("MessagesContentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesContentType)
            Me.columnMessagesCreationDate = New Global.System.Data.DataColumn("MessagesCreationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesCreationDate)
            Me.columnMessagesExpirationDate = New Global.System.Data.DataColumn("MessagesExpirationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesExpirationDate)
            Me.columnMessagesExternalMessageID = New Global.System.Data.DataColumn("MessagesExternalMessageID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesExternalMessageID)
            Me.columnMessagesFlagged = New Global.System.Data.DataColumn("MessagesFlagged", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesFlagged)
            Me.columnMessagesMessageID = New Global.System.Data.DataColumn("MessagesMessageID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesMessageID)
            Me.columnMessagesRead = New Global.System.Data.DataColumn("MessagesRead", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesRead)
            Me.columnMessagesReceiveDate = New Global.System.Data.DataColumn("MessagesReceiveDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesReceiveDate)
            Me.columnMessagesRecipientID = New Global.System.Data.DataColumn("MessagesRecipientID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesRecipientID)
            Me.columnMessagesResponseEnabled = New Global.System.Data.DataColumn("MessagesResponseEnabled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesResponseEnabled)
            Me.columnMessagesResponseURL = New Global.System.Data.DataColumn("MessagesResponseURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesResponseURL)
            Me.columnMessagesUserResponseDate = New Global.System.Data.DataColumn("MessagesUserResponseDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesUserResponseDate)
            Me.columnMessagesSender = New Global.System.Data.DataColumn("MessagesSender", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesSender)
            Me.columnMessagesSendToName = New Global.System.Data.DataColumn("MessagesSendToName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesSendToName)
            Me.columnMessagesSubject = New Global.System.Data.DataColumn("MessagesSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesSubject)
            Me.columnMessagesText = New Global.System.Data.DataColumn("MessagesText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMessagesText)
            Me.columnAlertActionURL.MaxLength = 255
            Me.columnAlertItemID.MaxLength = 50
            Me.columnAlertPriority.MaxLength = 50
            Me.columnAlertRecipientUserID.MaxLength = 50
            Me.columnAlertResolutionStatus.MaxLength = 50
            Me.columnAlertResponseURL.MaxLength = 255
            Me.columnAlertSender.MaxLength = 50
            Me.columnAlertSubject.MaxLength = 255
            Me.columnAlertText.MaxLength = 255
            Me.columnMessagesContentType.MaxLength = 50
            Me.columnMessagesExternalMessageID.MaxLength = 50
            Me.columnMessagesMessageID.MaxLength = 50
            Me.columnMessagesRecipientID.MaxLength = 50
            Me.columnMessagesResponseURL.MaxLength = 255
            Me.columnMessagesSender.MaxLength = 50
            Me.columnMessagesSendToName.MaxLength = 50
            Me.columnMessagesSubject.MaxLength = 255
            Me.columnMessagesText.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMyMessagesRow() As MyMessagesRow
            Return CType(Me.NewRow,MyMessagesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MyMessagesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MyMessagesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.MyMessagesRowChangedEvent) Is Nothing) Then
                RaiseEvent MyMessagesRowChanged(Me, New MyMessagesRowChangeEvent(CType(e.Row,MyMessagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.MyMessagesRowChangingEvent) Is Nothing) Then
                RaiseEvent MyMessagesRowChanging(Me, New MyMessagesRowChangeEvent(CType(e.Row,MyMessagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.MyMessagesRowDeletedEvent) Is Nothing) Then
                RaiseEvent MyMessagesRowDeleted(Me, New MyMessagesRowChangeEvent(CType(e.Row,MyMessagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.MyMessagesRowDeletingEvent) Is Nothing) Then
                RaiseEvent MyMessagesRowDeleting(Me, New MyMessagesRowChangeEvent(CType(e.Row,MyMessagesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMyMessagesRow(ByVal row As MyMessagesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
