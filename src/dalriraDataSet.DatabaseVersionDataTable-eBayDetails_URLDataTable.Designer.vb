Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DatabaseVersionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event DatabaseVersionRowDeleting As DatabaseVersionRowChangeEventHandler
        
        Public Event DatabaseVersionRowDeleted As DatabaseVersionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDatabaseVersionRow(ByVal row As DatabaseVersionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDatabaseVersionRow(ByVal DatabaseVersion As Integer) As DatabaseVersionRow
            Dim rowDatabaseVersionRow As DatabaseVersionRow = CType(Me.NewRow,DatabaseVersionRow)
            Dim columnValuesArray() As Object = New Object() {DatabaseVersion}
            rowDatabaseVersionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDatabaseVersionRow)
            Return rowDatabaseVersionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DatabaseVersionDataTable = CType(MyBase.Clone,DatabaseVersionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DatabaseVersionDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnDatabaseVersion = MyBase.Columns("DatabaseVersion")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnDatabaseVersion = New Global.System.Data.DataColumn("DatabaseVersion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatabaseVersion)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDatabaseVersionRow() As DatabaseVersionRow
            Return CType(Me.NewRow,DatabaseVersionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DatabaseVersionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DatabaseVersionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DatabaseVersionRowChangedEvent) Is Nothing) Then
                RaiseEvent DatabaseVersionRowChanged(Me, New DatabaseVersionRowChangeEvent(CType(e.Row,DatabaseVersionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DatabaseVersionRowChangingEvent) Is Nothing) Then
                RaiseEvent DatabaseVersionRowChanging(Me, New DatabaseVersionRowChangeEvent(CType(e.Row,DatabaseVersionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DatabaseVersionRowDeletedEvent) Is Nothing) Then
                RaiseEvent DatabaseVersionRowDeleted(Me, New DatabaseVersionRowChangeEvent(CType(e.Row,DatabaseVersionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DatabaseVersionRowDeletingEvent) Is Nothing) Then
                RaiseEvent DatabaseVersionRowDeleting(Me, New DatabaseVersionRowChangeEvent(CType(e.Row,DatabaseVersionRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDatabaseVersionRow(ByVal row As DatabaseVersionRow)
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
            attribute2.FixedValue = "DatabaseVersionDataTable"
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
    Public Class eBayDetails_URLDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSiteId As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        Private columnViewItemURL As Global.System.Data.DataColumn
        
        Private columnViewUserURL As Global.System.Data.DataColumn
        
        Private columnMyeBayURL As Global.System.Data.DataColumn
        
        Private columnMyeBayBiddingURL As Global.System.Data.DataColumn
        
        Private columnMyeBayNotWonURL As Global.System.Data.DataColumn
        
        Private columnMyeBayWonURL As Global.System.Data.DataColumn
        
        Private columnMyeBayWatchingURL As Global.System.Data.DataColumn
        
        Private columneBayStoreURL As Global.System.Data.DataColumn
        
        Private columnSmallLogoURL As Global.System.Data.DataColumn
        
        Private columnMediumLogoURL As Global.System.Data.DataColumn
        
        Private columnLargeLogoURL As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "eBayDetails_URL"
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
        Public ReadOnly Property SiteIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSiteId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUpdateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUpdateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ViewItemURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViewItemURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ViewUserURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViewUserURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MyeBayURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyeBayURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MyeBayBiddingURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyeBayBiddingURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MyeBayNotWonURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyeBayNotWonURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MyeBayWonURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyeBayWonURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MyeBayWatchingURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMyeBayWatchingURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property eBayStoreURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneBayStoreURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SmallLogoURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSmallLogoURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediumLogoURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediumLogoURL
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LargeLogoURLColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLargeLogoURL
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As eBayDetails_URLRow
            Get
                Return CType(Me.Rows(index),eBayDetails_URLRow)
            End Get
        End Property
        
        Public Event eBayDetails_URLRowChanging As eBayDetails_URLRowChangeEventHandler
        
        Public Event eBayDetails_URLRowChanged As eBayDetails_URLRowChangeEventHandler
        
        Public Event eBayDetails_URLRowDeleting As eBayDetails_URLRowChangeEventHandler
        
        Public Event eBayDetails_URLRowDeleted As eBayDetails_URLRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddeBayDetails_URLRow(ByVal row As eBayDetails_URLRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddeBayDetails_URLRow(ByVal SiteId As Integer, ByVal LastUpdateTime As Date, ByVal ViewItemURL As String, ByVal ViewUserURL As String, ByVal MyeBayURL As String, ByVal MyeBayBiddingURL As String, ByVal MyeBayNotWonURL As String, ByVal MyeBayWonURL As String, ByVal MyeBayWatchingURL As String, ByVal eBayStoreURL As String, ByVal SmallLogoURL As String, ByVal MediumLogoURL As String, ByVal LargeLogoURL As String) As eBayDetails_URLRow
            Dim rowe_BayDetails_URLRow As eBayDetails_URLRow = CType(Me.NewRow,eBayDetails_URLRow)
            Dim columnValuesArray() As Object = New Object() {SiteId, LastUpdateTime, ViewItemURL, ViewUserURL, MyeBayURL, MyeBayBiddingURL, MyeBayNotWonURL, MyeBayWonURL, MyeBayWatchingURL, eBayStoreURL, SmallLogoURL, MediumLogoURL, LargeLogoURL}
            rowe_BayDetails_URLRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowe_BayDetails_URLRow)
            Return rowe_BayDetails_URLRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As eBayDetails_URLDataTable = CType(MyBase.Clone,eBayDetails_URLDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New eBayDetails_URLDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSiteId = MyBase.Columns("SiteId")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
            Me.columnViewItemURL = MyBase.Columns("ViewItemURL")
            Me.columnViewUserURL = MyBase.Columns("ViewUserURL")
            Me.columnMyeBayURL = MyBase.Columns("MyeBayURL")
            Me.columnMyeBayBiddingURL = MyBase.Columns("MyeBayBiddingURL")
            Me.columnMyeBayNotWonURL = MyBase.Columns("MyeBayNotWonURL")
            Me.columnMyeBayWonURL = MyBase.Columns("MyeBayWonURL")
            Me.columnMyeBayWatchingURL = MyBase.Columns("MyeBayWatchingURL")
            Me.columneBayStoreURL = MyBase.Columns("eBayStoreURL")
            Me.columnSmallLogoURL = MyBase.Columns("SmallLogoURL")
            Me.columnMediumLogoURL = MyBase.Columns("MediumLogoURL")
            Me.columnLargeLogoURL = MyBase.Columns("LargeLogoURL")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSiteId = New Global.System.Data.DataColumn("SiteId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSiteId)
            Me.columnLastUpdateTime = New Global.System.Data.DataColumn("LastUpdateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUpdateTime)
            Me.columnViewItemURL = New Global.System.Data.DataColumn("ViewItemURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViewItemURL)
            Me.columnViewUserURL = New Global.System.Data.DataColumn("ViewUserURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViewUserURL)
            Me.columnMyeBayURL = New Global.System.Data.DataColumn("MyeBayURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyeBayURL)
            Me.columnMyeBayBiddingURL = New Global.System.Data.DataColumn("MyeBayBiddingURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyeBayBiddingURL)
            Me.columnMyeBayNotWonURL = New Global.System.Data.DataColumn("MyeBayNotWonURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyeBayNotWonURL)
            Me.columnMyeBayWonURL = New Global.System.Data.DataColumn("MyeBayWonURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyeBayWonURL)
            Me.columnMyeBayWatchingURL = New Global.System.Data.DataColumn("MyeBayWatchingURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMyeBayWatchingURL)
            Me.columneBayStoreURL = New Global.System.Data.DataColumn("eBayStoreURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneBayStoreURL)
            Me.columnSmallLogoURL = New Global.System.Data.DataColumn("SmallLogoURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSmallLogoURL)
            Me.columnMediumLogoURL = New Global.System.Data.DataColumn("MediumLogoURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMediumLogoURL)
            Me.columnLargeLogoURL = New Global.System.Data.DataColumn("LargeLogoURL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLargeLogoURL)
            Me.columnViewItemURL.MaxLength = 255
            Me.columnViewUserURL.MaxLength = 255
            Me.columnMyeBayURL.MaxLength = 255
            Me.columnMyeBayBiddingURL.MaxLength = 255
            Me.columnMyeBayNotWonURL.MaxLength = 255
            Me.columnMyeBayWonURL.MaxLength = 255
            Me.columnMyeBayWatchingURL.MaxLength = 255
            Me.columneBayStoreURL.MaxLength = 255
            Me.columnSmallLogoURL.MaxLength = 255
            Me.columnMediumLogoURL.MaxLength = 255
            Me.columnLargeLogoURL.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NeweBayDetails_URLRow() As eBayDetails_URLRow
            Return CType(Me.NewRow,eBayDetails_URLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New eBayDetails_URLRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(eBayDetails_URLRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.eBayDetails_URLRowChangedEvent) Is Nothing) Then
                RaiseEvent eBayDetails_URLRowChanged(Me, New eBayDetails_URLRowChangeEvent(CType(e.Row,eBayDetails_URLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.eBayDetails_URLRowChangingEvent) Is Nothing) Then
                RaiseEvent eBayDetails_URLRowChanging(Me, New eBayDetails_URLRowChangeEvent(CType(e.Row,eBayDetails_URLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.eBayDetails_URLRowDeletedEvent) Is Nothing) Then
                RaiseEvent eBayDetails_URLRowDeleted(Me, New eBayDetails_URLRowChangeEvent(CType(e.Row,eBayDetails_URLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.eBayDetails_URLRowDeletingEvent) Is Nothing) Then
                RaiseEvent eBayDetails_URLRowDeleting(Me, New eBayDetails_URLRowChangeEvent(CType(e.Row,eBayDetails_URLRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveeBayDetails_URLRow(ByVal row As eBayDetails_URLRow)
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
            attribute2.FixedValue = "eBayDetails_URLDataTable"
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
    
End Class
