Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListedAttributesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ListedAttributesRowChangingEvent) Is Nothing) Then
                RaiseEvent ListedAttributesRowChanging(Me, New ListedAttributesRowChangeEvent(CType(e.Row,ListedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ListedAttributesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ListedAttributesRowDeleted(Me, New ListedAttributesRowChangeEvent(CType(e.Row,ListedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ListedAttributesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ListedAttributesRowDeleting(Me, New ListedAttributesRowChangeEvent(CType(e.Row,ListedAttributesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListedAttributesRow(ByVal row As ListedAttributesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dalriraDataSet = New dalriraDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ListedAttributesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ListedAttSetDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAttSetId As Global.System.Data.DataColumn
        
        Private columnSavedItemId As Global.System.Data.DataColumn
        
        Private columnCategoryId As Global.System.Data.DataColumn
        
        Private columnPrimary As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListedAttSet"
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
        Public ReadOnly Property AttSetIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttSetId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SavedItemIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSavedItemId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategoryId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrimaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrimary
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListedAttSetRow
            Get
                Return CType(Me.Rows(index),ListedAttSetRow)
            End Get
        End Property
        
        Public Event ListedAttSetRowChanging As ListedAttSetRowChangeEventHandler
        
        Public Event ListedAttSetRowChanged As ListedAttSetRowChangeEventHandler
        
        Public Event ListedAttSetRowDeleting As ListedAttSetRowChangeEventHandler
        
        Public Event ListedAttSetRowDeleted As ListedAttSetRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListedAttSetRow(ByVal row As ListedAttSetRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListedAttSetRow(ByVal SavedItemId As Integer, ByVal CategoryId As Integer, ByVal Primary As Boolean) As ListedAttSetRow
            Dim rowListedAttSetRow As ListedAttSetRow = CType(Me.NewRow,ListedAttSetRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, SavedItemId, CategoryId, Primary}
            rowListedAttSetRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListedAttSetRow)
            Return rowListedAttSetRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListedAttSetDataTable = CType(MyBase.Clone,ListedAttSetDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListedAttSetDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAttSetId = MyBase.Columns("AttSetId")
            Me.columnSavedItemId = MyBase.Columns("SavedItemId")
            Me.columnCategoryId = MyBase.Columns("CategoryId")
            Me.columnPrimary = MyBase.Columns("Primary")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAttSetId = New Global.System.Data.DataColumn("AttSetId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttSetId)
            Me.columnSavedItemId = New Global.System.Data.DataColumn("SavedItemId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSavedItemId)
            Me.columnCategoryId = New Global.System.Data.DataColumn("CategoryId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategoryId)
            Me.columnPrimary = New Global.System.Data.DataColumn("Primary", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrimary)
            Me.columnAttSetId.AutoIncrement = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListedAttSetRow() As ListedAttSetRow
            Return CType(Me.NewRow,ListedAttSetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListedAttSetRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListedAttSetRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ListedAttSetRowChangedEvent) Is Nothing) Then
                RaiseEvent ListedAttSetRowChanged(Me, New ListedAttSetRowChangeEvent(CType(e.Row,ListedAttSetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ListedAttSetRowChangingEvent) Is Nothing) Then
                RaiseEvent ListedAttSetRowChanging(Me, New ListedAttSetRowChangeEvent(CType(e.Row,ListedAttSetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ListedAttSetRowDeletedEvent) Is Nothing) Then
                RaiseEvent ListedAttSetRowDeleted(Me, New ListedAttSetRowChangeEvent(CType(e.Row,ListedAttSetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ListedAttSetRowDeletingEvent) Is Nothing) Then
                RaiseEvent ListedAttSetRowDeleting(Me, New ListedAttSetRowChangeEvent(CType(e.Row,ListedAttSetRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListedAttSetRow(ByVal row As ListedAttSetRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dalriraDataSet = New dalriraDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ListedAttSetDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListedItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSavedItemID As Global.System.Data.DataColumn
        
        Private columnListingType As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnListingTime As Global.System.Data.DataColumn
        
        Private columnListingItemId As Global.System.Data.DataColumn
        
        Private columnTemplateItem As Global.System.Data.DataColumn
        
        Private columnTemplate As Global.System.Data.DataColumn
        
        Private columnTemplateId As Global.System.Data.DataColumn
        
        Private columnTemplateCategoryId As Global.System.Data.DataColumn
        
        Private columnAuctionDescription As Global.System.Data.DataColumn
        
        Private columnAdditionalInformation As Global.System.Data.DataColumn
        
        Private columnMainCategoryID As Global.System.Data.DataColumn
        
        Private columnSecondaryCategoryID As Global.System.Data.DataColumn
        
        Private columnItemTitle As Global.System.Data.DataColumn
        
        Private columnSubtitle As Global.System.Data.DataColumn
        
        Private columnItemDescription As Global.System.Data.DataColumn
        
        Private columnStartingPrice As Global.System.Data.DataColumn
        
        Private columnStartingPriceCurrency As Global.System.Data.DataColumn
        
        Private columnReservePrice As Global.System.Data.DataColumn
        
        Private columnBuyItNowPrice As Global.System.Data.DataColumn
        
        Private columnEnableBestOffer As Global.System.Data.DataColumn
        
        Private columnImmediatePayment As Global.System.Data.DataColumn
        
        Private columnDonateToCharity As Global.System.Data.DataColumn
        
        Private columnDonateToCharityName As Global.System.Data.DataColumn
        
        Private columnDonateCharityPercentage As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnPrivateListing As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnGalleryPictureFilename As Global.System.Data.DataColumn
        
        Private columnEnhancements As Global.System.Data.DataColumn
        
        Private columnGalleryOption As Global.System.Data.DataColumn
        
        Private columnGalleryFeatured As Global.System.Data.DataColumn
        
        Private columnFeaturedPlus As Global.System.Data.DataColumn
        
        Private columnSuperSizePictures As Global.System.Data.DataColumn
        
        Private columnPictureShow As Global.System.Data.DataColumn
        
        Private columnPicturePack As Global.System.Data.DataColumn
        
        Private columnBold As Global.System.Data.DataColumn
        
        Private columnHighlight As Global.System.Data.DataColumn
        
        Private columnFeaturedCategoryAuction As Global.System.Data.DataColumn
        
        Private columnHomePageFeatured As Global.System.Data.DataColumn
        
        Private columnCounterType As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnShippingService1 As Global.System.Data.DataColumn
        
        Private columnShippingService2 As Global.System.Data.DataColumn
        
        Private columnShippingService3 As Global.System.Data.DataColumn
        
        Private columnPostageCost1 As Global.System.Data.DataColumn
        
        Private columnPostageCost2 As Global.System.Data.DataColumn
        
        Private columnPostageCost3 As Global.System.Data.DataColumn
        
        Private columnInternationalPostageCost As Global.System.Data.DataColumn
        
        Private columnPostalInsuranceOffered As Global.System.Data.DataColumn
        
        Private columnPostalInsuranceCost As Global.System.Data.DataColumn
        
        Private columnPostageDiscountOffered As Global.System.Data.DataColumn
        
        Private columnReturnsAccepted As Global.System.Data.DataColumn
        
        Private columnReturnsPolicy As Global.System.Data.DataColumn
        
        Private columnPaymentInstructionsUsed As Global.System.Data.DataColumn
        
        Private columnPaymentInstructions As Global.System.Data.DataColumn
        
        Private columnInsuranceOption As Global.System.Data.DataColumn
        
        Private columnInsuranceFee As Global.System.Data.DataColumn
        
        Private columnInsuranceTotal As Global.System.Data.DataColumn
        
        Private columnLocation As Global.System.Data.DataColumn
        
        Private columnPaypal As Global.System.Data.DataColumn
        
        Private columnPostalOrder_BankersDraft As Global.System.Data.DataColumn
        
        Private columnPersonalCheque As Global.System.Data.DataColumn
        
        Private columnOtherSeeDescription As Global.System.Data.DataColumn
        
        Private columnCreditCards As Global.System.Data.DataColumn
        
        Private columnEscrow As Global.System.Data.DataColumn
        
        Private columnPaypalEmailAddress As Global.System.Data.DataColumn
        
        Private columnWorldwide As Global.System.Data.DataColumn
        
        Private columnNorthSouthAmerica As Global.System.Data.DataColumn
        
        Private columnUnitedStates As Global.System.Data.DataColumn
        
        Private columnCanada As Global.System.Data.DataColumn
        
        Private columnEurope As Global.System.Data.DataColumn
        
        Private columnEuropeanUnion As Global.System.Data.DataColumn
        
        Private columnIreland As Global.System.Data.DataColumn
        
        Private columnFrance As Global.System.Data.DataColumn
        
        Private columnGermany As Global.System.Data.DataColumn
        
        Private columnAsia As Global.System.Data.DataColumn
        
        Private columnAustralia As Global.System.Data.DataColumn
        
        Private columnJapan As Global.System.Data.DataColumn
        
        Private columnMexico As Global.System.Data.DataColumn
        
        Private columnLocalPickupOnly As Global.System.Data.DataColumn
        
        Private columnShippingType1 As Global.System.Data.DataColumn
        
        Private columnShippingCost1 As Global.System.Data.DataColumn
        
        Private columnShippingServicePriority1 As Global.System.Data.DataColumn
        
        Private columnShippingType2 As Global.System.Data.DataColumn
        
        Private columnShippingCost2 As Global.System.Data.DataColumn
        
        Private columnShippingServicePriority2 As Global.System.Data.DataColumn
        
        Private columnShippingType3 As Global.System.Data.DataColumn
        
        Private columnShippingCost3 As Global.System.Data.DataColumn
        
        Private columnShippingServicePriority3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListedItems"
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
        Public ReadOnly Property SavedItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSavedItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ListingTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListingType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ListingTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListingTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ListingItemIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListingItemId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplateItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplateId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateCategoryIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplateCategoryId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AuctionDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAuctionDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdditionalInformationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdditionalInformation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MainCategoryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMainCategoryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SecondaryCategoryIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSecondaryCategoryID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubtitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubtitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartingPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartingPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartingPriceCurrencyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartingPriceCurrency
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReservePriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReservePrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuyItNowPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyItNowPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EnableBestOfferColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnableBestOffer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ImmediatePaymentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImmediatePayment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DonateToCharityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDonateToCharity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DonateToCharityNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDonateToCharityName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DonateCharityPercentageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDonateCharityPercentage
            End Get
        End Property
        
    End Class
    
End Class
