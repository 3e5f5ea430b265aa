Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class FeedbackDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFeedbackID As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnCommentingUser As Global.System.Data.DataColumn
        
        Private columnCommentingUserScore As Global.System.Data.DataColumn
        
        Private columnCommentReplaced As Global.System.Data.DataColumn
        
        Private columnCommentText As Global.System.Data.DataColumn
        
        Private columnCommentTime As Global.System.Data.DataColumn
        
        Private columnCommentType As Global.System.Data.DataColumn
        
        Private columnIntFeedbackID As Global.System.Data.DataColumn
        
        Private columnFeedbackResponse As Global.System.Data.DataColumn
        
        Private columnFollowup As Global.System.Data.DataColumn
        
        Private columnFollowupReplaced As Global.System.Data.DataColumn
        
        Private columnItemID As Global.System.Data.DataColumn
        
        Private columnItemPrice As Global.System.Data.DataColumn
        
        Private columnItemTitle As Global.System.Data.DataColumn
        
        Private columnResponseReplaced As Global.System.Data.DataColumn
        
        Private columnRole As Global.System.Data.DataColumn
        
        Private columnTransactionID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Feedback"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        Public ReadOnly Property FeedbackIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentingUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentingUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentingUserScoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentingUserScore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentReplacedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentReplaced
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCommentType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IntFeedbackIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIntFeedbackID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedbackResponseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackResponse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FollowupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFollowup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FollowupReplacedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFollowupReplaced
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ResponseReplacedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResponseReplaced
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RoleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRole
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TransactionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTransactionID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FeedbackRow
            Get
                Return CType(Me.Rows(index),FeedbackRow)
            End Get
        End Property
        
        Public Event FeedbackRowChanging As FeedbackRowChangeEventHandler
        
        Public Event FeedbackRowChanged As FeedbackRowChangeEventHandler
        
        Public Event FeedbackRowDeleting As FeedbackRowChangeEventHandler
        
        Public Event FeedbackRowDeleted As FeedbackRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFeedbackRow(ByVal row As FeedbackRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFeedbackRow( _
                    ByVal UserID As Integer,  _
                    ByVal CommentingUser As String,  _
                    ByVal CommentingUserScore As Integer,  _
                    ByVal CommentReplaced As Boolean,  _
                    ByVal CommentText As String,  _
                    ByVal CommentTime As Date,  _
                    ByVal CommentType As String,  _
                    ByVal IntFeedbackID As String,  _
                    ByVal FeedbackResponse As String,  _
                    ByVal Followup As String,  _
                    ByVal FollowupReplaced As Boolean,  _
                    ByVal ItemID As String,  _
                    ByVal ItemPrice As Decimal,  _
                    ByVal ItemTitle As String,  _
                    ByVal ResponseReplaced As Boolean,  _
                    ByVal Role As String,  _
                    ByVal TransactionID As String) As FeedbackRow
            Dim rowFeedbackRow As FeedbackRow = CType(Me.NewRow,FeedbackRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, UserID, CommentingUser, CommentingUserScore, CommentReplaced, CommentText, CommentTime, CommentType, IntFeedbackID, FeedbackResponse, Followup, FollowupReplaced, ItemID, ItemPrice, ItemTitle, ResponseReplaced, Role, TransactionID}
            rowFeedbackRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFeedbackRow)
            Return rowFeedbackRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FeedbackDataTable = CType(MyBase.Clone,FeedbackDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FeedbackDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFeedbackID = MyBase.Columns("FeedbackID")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnCommentingUser = MyBase.Columns("CommentingUser")
            Me.columnCommentingUserScore = MyBase.Columns("CommentingUserScore")
            Me.columnCommentReplaced = MyBase.Columns("CommentReplaced")
            Me.columnCommentText = MyBase.Columns("CommentText")
            Me.columnCommentTime = MyBase.Columns("CommentTime")
            Me.columnCommentType = MyBase.Columns("CommentType")
            Me.columnIntFeedbackID = MyBase.Columns("IntFeedbackID")
            Me.columnFeedbackResponse = MyBase.Columns("FeedbackResponse")
            Me.columnFollowup = MyBase.Columns("Followup")
            Me.columnFollowupReplaced = MyBase.Columns("FollowupReplaced")
            Me.columnItemID = MyBase.Columns("ItemID")
            Me.columnItemPrice = MyBase.Columns("ItemPrice")
            Me.columnItemTitle = MyBase.Columns("ItemTitle")
            Me.columnResponseReplaced = MyBase.Columns("ResponseReplaced")
            Me.columnRole = MyBase.Columns("Role")
            Me.columnTransactionID = MyBase.Columns("TransactionID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFeedbackID = New Global.System.Data.DataColumn("FeedbackID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackID)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnCommentingUser = New Global.System.Data.DataColumn("CommentingUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentingUser)
            Me.columnCommentingUserScore = New Global.System.Data.DataColumn("CommentingUserScore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentingUserScore)
            Me.columnCommentReplaced = New Global.System.Data.DataColumn("CommentReplaced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentReplaced)
            Me.columnCommentText = New Global.System.Data.DataColumn("CommentText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentText)
            Me.columnCommentTime = New Global.System.Data.DataColumn("CommentTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentTime)
            Me.columnCommentType = New Global.System.Data.DataColumn("CommentType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCommentType)
            Me.columnIntFeedbackID = New Global.System.Data.DataColumn("IntFeedbackID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIntFeedbackID)
            Me.columnFeedbackResponse = New Global.System.Data.DataColumn("FeedbackResponse", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackResponse)
            Me.columnFollowup = New Global.System.Data.DataColumn("Followup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFollowup)
            Me.columnFollowupReplaced = New Global.System.Data.DataColumn("FollowupReplaced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFollowupReplaced)
            Me.columnItemID = New Global.System.Data.DataColumn("ItemID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemID)
            Me.columnItemPrice = New Global.System.Data.DataColumn("ItemPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemPrice)
            Me.columnItemTitle = New Global.System.Data.DataColumn("ItemTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemTitle)
            Me.columnResponseReplaced = New Global.System.Data.DataColumn("ResponseReplaced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResponseReplaced)
            Me.columnRole = New Global.System.Data.DataColumn("Role", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRole)
            Me.columnTransactionID = New Global.System.Data.DataColumn("TransactionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransactionID)
            Me.columnFeedbackID.AutoIncrement = true
            Me.columnCommentingUser.MaxLength = 50
            Me.columnCommentText.MaxLength = 255
            Me.columnCommentType.MaxLength = 50
            Me.columnIntFeedbackID.MaxLength = 50
            Me.columnFeedbackResponse.MaxLength = 255
            Me.columnFollowup.MaxLength = 55
            Me.columnItemID.MaxLength = 50
            Me.columnItemTitle.MaxLength = 55
            Me.columnRole.MaxLength = 50
            Me.columnTransactionID.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFeedbackRow() As FeedbackRow
            Return CType(Me.NewRow,FeedbackRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FeedbackRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FeedbackRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FeedbackRowChangedEvent) Is Nothing) Then
                RaiseEvent FeedbackRowChanged(Me, New FeedbackRowChangeEvent(CType(e.Row,FeedbackRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.FeedbackRowChangingEvent) Is Nothing) Then
                RaiseEvent FeedbackRowChanging(Me, New FeedbackRowChangeEvent(CType(e.Row,FeedbackRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.FeedbackRowDeletedEvent) Is Nothing) Then
                RaiseEvent FeedbackRowDeleted(Me, New FeedbackRowChangeEvent(CType(e.Row,FeedbackRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.FeedbackRowDeletingEvent) Is Nothing) Then
                RaiseEvent FeedbackRowDeleting(Me, New FeedbackRowChangeEvent(CType(e.Row,FeedbackRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveFeedbackRow(ByVal row As FeedbackRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As dalriraDataSet = New dalriraDataSet
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "FeedbackDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FeedbackTextDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnFeedbackTextID As Global.System.Data.DataColumn
        
        Private columnFeedbackType As Global.System.Data.DataColumn
        
        Private columnFeedbackText As Global.System.Data.DataColumn
        
        Private columnFeedbackBuySell As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FeedbackText"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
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
        Public ReadOnly Property FeedbackTextIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackTextID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedbackTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedbackTextColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackText
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeedbackBuySellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeedbackBuySell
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As FeedbackTextRow
            Get
                Return CType(Me.Rows(index),FeedbackTextRow)
            End Get
        End Property
        
        Public Event FeedbackTextRowChanging As FeedbackTextRowChangeEventHandler
        
        Public Event FeedbackTextRowChanged As FeedbackTextRowChangeEventHandler
        
        Public Event FeedbackTextRowDeleting As FeedbackTextRowChangeEventHandler
        
        Public Event FeedbackTextRowDeleted As FeedbackTextRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddFeedbackTextRow(ByVal row As FeedbackTextRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddFeedbackTextRow(ByVal FeedbackType As Integer, ByVal FeedbackText As String, ByVal FeedbackBuySell As Integer) As FeedbackTextRow
            Dim rowFeedbackTextRow As FeedbackTextRow = CType(Me.NewRow,FeedbackTextRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, FeedbackType, FeedbackText, FeedbackBuySell}
            rowFeedbackTextRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFeedbackTextRow)
            Return rowFeedbackTextRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FeedbackTextDataTable = CType(MyBase.Clone,FeedbackTextDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FeedbackTextDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnFeedbackTextID = MyBase.Columns("FeedbackTextID")
            Me.columnFeedbackType = MyBase.Columns("FeedbackType")
            Me.columnFeedbackText = MyBase.Columns("FeedbackText")
            Me.columnFeedbackBuySell = MyBase.Columns("FeedbackBuySell")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnFeedbackTextID = New Global.System.Data.DataColumn("FeedbackTextID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackTextID)
            Me.columnFeedbackType = New Global.System.Data.DataColumn("FeedbackType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackType)
            Me.columnFeedbackText = New Global.System.Data.DataColumn("FeedbackText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackText)
            Me.columnFeedbackBuySell = New Global.System.Data.DataColumn("FeedbackBuySell", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeedbackBuySell)
            Me.columnFeedbackTextID.AutoIncrement = true
            Me.columnFeedbackText.MaxLength = 80
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewFeedbackTextRow() As FeedbackTextRow
            Return CType(Me.NewRow,FeedbackTextRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FeedbackTextRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FeedbackTextRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.FeedbackTextRowChangedEvent) Is Nothing) Then
                RaiseEvent FeedbackTextRowChanged(Me, New FeedbackTextRowChangeEvent(CType(e.Row,FeedbackTextRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
