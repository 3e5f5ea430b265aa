Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListingPicturesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSubItemID = New Global.System.Data.DataColumn("SubItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubItemID)
            Me.columnPictureFilename = New Global.System.Data.DataColumn("PictureFilename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureFilename)
            Me.columnRemoteFilename = New Global.System.Data.DataColumn("RemoteFilename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemoteFilename)
            Me.columnPictureFilename.MaxLength = 255
            Me.columnRemoteFilename.MaxLength = 255
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListingPicturesRow() As ListingPicturesRow
            Return CType(Me.NewRow,ListingPicturesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListingPicturesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListingPicturesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ListingPicturesRowChangedEvent) Is Nothing) Then
                RaiseEvent ListingPicturesRowChanged(Me, New ListingPicturesRowChangeEvent(CType(e.Row,ListingPicturesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ListingPicturesRowChangingEvent) Is Nothing) Then
                RaiseEvent ListingPicturesRowChanging(Me, New ListingPicturesRowChangeEvent(CType(e.Row,ListingPicturesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ListingPicturesRowDeletedEvent) Is Nothing) Then
                RaiseEvent ListingPicturesRowDeleted(Me, New ListingPicturesRowChangeEvent(CType(e.Row,ListingPicturesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ListingPicturesRowDeletingEvent) Is Nothing) Then
                RaiseEvent ListingPicturesRowDeleting(Me, New ListingPicturesRowChangeEvent(CType(e.Row,ListingPicturesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListingPicturesRow(ByVal row As ListingPicturesRow)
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
            attribute2.FixedValue = "ListingPicturesDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ListingsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnListingID As Global.System.Data.DataColumn
        
        Private columnTemplateId As Global.System.Data.DataColumn
        
        Private columnUserID As Global.System.Data.DataColumn
        
        Private columnProductID As Global.System.Data.DataColumn
        
        Private columnStartPrice As Global.System.Data.DataColumn
        
        Private columnCurrencyId As Global.System.Data.DataColumn
        
        Private columnReservePrice As Global.System.Data.DataColumn
        
        Private columnBuyItNowPrice As Global.System.Data.DataColumn
        
        Private columnDonateToCharity As Global.System.Data.DataColumn
        
        Private columnDonateToCharityName As Global.System.Data.DataColumn
        
        Private columnDonateCharityPercentage As Global.System.Data.DataColumn
        
        Private columnDuration As Global.System.Data.DataColumn
        
        Private columnPrivateListing As Global.System.Data.DataColumn
        
        Private columnListingTime As Global.System.Data.DataColumn
        
        Private columnEndTime As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnQuantitySold As Global.System.Data.DataColumn
        
        Private columnGalleryOption As Global.System.Data.DataColumn
        
        Private columnGalleryFeatured As Global.System.Data.DataColumn
        
        Private columnFeaturedPlus As Global.System.Data.DataColumn
        
        Private columnPictureEnhancements As Global.System.Data.DataColumn
        
        Private columnSuperSizePictures As Global.System.Data.DataColumn
        
        Private columnPictureShow As Global.System.Data.DataColumn
        
        Private columnPicturePack As Global.System.Data.DataColumn
        
        Private columnTitle As Global.System.Data.DataColumn
        
        Private columnSubtitleUsed As Global.System.Data.DataColumn
        
        Private columnSubtitle As Global.System.Data.DataColumn
        
        Private columnBold As Global.System.Data.DataColumn
        
        Private columnHighlight As Global.System.Data.DataColumn
        
        Private columnFeaturedCategoryAuction As Global.System.Data.DataColumn
        
        Private columnHomePageFeatured As Global.System.Data.DataColumn
        
        Private columnCounterType As Global.System.Data.DataColumn
        
        Private columnPaymentID As Global.System.Data.DataColumn
        
        Private columnPostageID As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnPostageCost As Global.System.Data.DataColumn
        
        Private columnInternationalPostageCost As Global.System.Data.DataColumn
        
        Private columnPostalInsuranceOffered As Global.System.Data.DataColumn
        
        Private columnPostalInsuranceCost As Global.System.Data.DataColumn
        
        Private columnPostageDiscountOffered As Global.System.Data.DataColumn
        
        Private columnReturnsAccepted As Global.System.Data.DataColumn
        
        Private columnReturnsPolicyID As Global.System.Data.DataColumn
        
        Private columnPaymentInstructionsUsed As Global.System.Data.DataColumn
        
        Private columnPaymentInstructionsID As Global.System.Data.DataColumn
        
        Private columnBidCount As Global.System.Data.DataColumn
        
        Private columnCurrentPrice As Global.System.Data.DataColumn
        
        Private columnBestOfferEnabled As Global.System.Data.DataColumn
        
        Private columnWatchCount As Global.System.Data.DataColumn
        
        Private columnMaxWatchCount As Global.System.Data.DataColumn
        
        Private columnMessageCount As Global.System.Data.DataColumn
        
        Private columnEnded As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Listings"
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
        Public ReadOnly Property ListingIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListingID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplateId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StartPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStartPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrencyIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrencyId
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DurationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDuration
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrivateListingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrivateListing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ListingTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnListingTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEndTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantitySoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantitySold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GalleryOptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGalleryOption
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GalleryFeaturedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGalleryFeatured
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeaturedPlusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeaturedPlus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureEnhancementsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureEnhancements
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SuperSizePicturesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuperSizePictures
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureShowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureShow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PicturePackColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicturePack
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubtitleUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubtitleUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubtitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubtitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BoldColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBold
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HighlightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHighlight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FeaturedCategoryAuctionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFeaturedCategoryAuction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HomePageFeaturedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePageFeatured
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CounterTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCounterType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InternationalPostageCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternationalPostageCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostalInsuranceOfferedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalInsuranceOffered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostalInsuranceCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostalInsuranceCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PostageDiscountOfferedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPostageDiscountOffered
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReturnsAcceptedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnsAccepted
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReturnsPolicyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReturnsPolicyID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentInstructionsUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentInstructionsUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentInstructionsIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentInstructionsID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BidCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBidCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BestOfferEnabledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBestOfferEnabled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WatchCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWatchCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxWatchCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxWatchCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MessageCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMessageCount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EndedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnded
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As ListingsRow
            Get
                Return CType(Me.Rows(index),ListingsRow)
            End Get
        End Property
        
        Public Event ListingsRowChanging As ListingsRowChangeEventHandler
        
        Public Event ListingsRowChanged As ListingsRowChangeEventHandler
        
        Public Event ListingsRowDeleting As ListingsRowChangeEventHandler
        
        Public Event ListingsRowDeleted As ListingsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListingsRow(ByVal row As ListingsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListingsRow( _
                    ByVal ListingID As String,  _
                    ByVal TemplateId As Integer,  _
                    ByVal UserID As Integer,  _
                    ByVal ProductID As Integer,  _
                    ByVal StartPrice As Decimal,  _
                    ByVal CurrencyId As Integer,  _
                    ByVal ReservePrice As Decimal,  _
                    ByVal BuyItNowPrice As Decimal,  _
                    ByVal DonateToCharity As Boolean,  _
                    ByVal DonateToCharityName As String,  _
                    ByVal DonateCharityPercentage As Integer,  _
                    ByVal Duration As Integer,  _
                    ByVal PrivateListing As Boolean,  _
                    ByVal ListingTime As Date,  _
                    ByVal EndTime As Date,  _
                    ByVal Quantity As Integer,  _
                    ByVal QuantitySold As Integer,  _
                    ByVal GalleryOption As Boolean,  _
                    ByVal GalleryFeatured As Boolean,  _
                    ByVal FeaturedPlus As Boolean,  _
                    ByVal PictureEnhancements As String,  _
                    ByVal SuperSizePictures As Boolean,  _
                    ByVal PictureShow As Boolean,  _
                    ByVal PicturePack As Boolean,  _
                    ByVal Title As String,  _
                    ByVal SubtitleUsed As Boolean,  _
                    ByVal Subtitle As String,  _
                    ByVal Bold As Boolean,  _
                    ByVal Highlight As Boolean,  _
                    ByVal FeaturedCategoryAuction As Boolean,  _
                    ByVal HomePageFeatured As Boolean,  _
                    ByVal CounterType As Integer,  _
                    ByVal PaymentID As Integer,  _
                    ByVal PostageID As Integer,  _
                    ByVal Weight As Decimal,  _
                    ByVal PostageCost As Decimal,  _
                    ByVal InternationalPostageCost As Decimal,  _
                    ByVal PostalInsuranceOffered As Boolean,  _
                    ByVal PostalInsuranceCost As Decimal,  _
                    ByVal PostageDiscountOffered As Boolean,  _
                    ByVal ReturnsAccepted As Boolean,  _
                    ByVal ReturnsPolicyID As Integer,  _
                    ByVal PaymentInstructionsUsed As Boolean,  _
                    ByVal PaymentInstructionsID As Integer,  _
                    ByVal BidCount As Integer,  _
                    ByVal CurrentPrice As Decimal,  _
                    ByVal BestOfferEnabled As Boolean,  _
                    ByVal WatchCount As Integer,  _
                    ByVal MaxWatchCount As Integer,  _
                    ByVal MessageCount As Integer,  _
                    ByVal Ended As Boolean) As ListingsRow
            Dim rowListingsRow As ListingsRow = CType(Me.NewRow,ListingsRow)
            Dim columnValuesArray() As Object = New Object() {ListingID, TemplateId, UserID, ProductID, StartPrice, CurrencyId, ReservePrice, BuyItNowPrice, DonateToCharity, DonateToCharityName, DonateCharityPercentage, Duration, PrivateListing, ListingTime, EndTime, Quantity, QuantitySold, GalleryOption, GalleryFeatured, FeaturedPlus, PictureEnhancements, SuperSizePictures, PictureShow, PicturePack, Title, SubtitleUsed, Subtitle, Bold, Highlight, FeaturedCategoryAuction, HomePageFeatured, CounterType, PaymentID, PostageID, Weight, PostageCost, InternationalPostageCost, PostalInsuranceOffered, PostalInsuranceCost, PostageDiscountOffered, ReturnsAccepted, ReturnsPolicyID, PaymentInstructionsUsed, PaymentInstructionsID, BidCount, CurrentPrice, BestOfferEnabled, WatchCount, MaxWatchCount, MessageCount, Ended}
            rowListingsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListingsRow)
            Return rowListingsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListingsDataTable = CType(MyBase.Clone,ListingsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListingsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnListingID = MyBase.Columns("ListingID")
            Me.columnTemplateId = MyBase.Columns("TemplateId")
            Me.columnUserID = MyBase.Columns("UserID")
            Me.columnProductID = MyBase.Columns("ProductID")
            Me.columnStartPrice = MyBase.Columns("StartPrice")
            Me.columnCurrencyId = MyBase.Columns("CurrencyId")
            Me.columnReservePrice = MyBase.Columns("ReservePrice")
            Me.columnBuyItNowPrice = MyBase.Columns("BuyItNowPrice")
            Me.columnDonateToCharity = MyBase.Columns("DonateToCharity")
            Me.columnDonateToCharityName = MyBase.Columns("DonateToCharityName")
            Me.columnDonateCharityPercentage = MyBase.Columns("DonateCharityPercentage")
            Me.columnDuration = MyBase.Columns("Duration")
            Me.columnPrivateListing = MyBase.Columns("PrivateListing")
            Me.columnListingTime = MyBase.Columns("ListingTime")
            Me.columnEndTime = MyBase.Columns("EndTime")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnQuantitySold = MyBase.Columns("QuantitySold")
            Me.columnGalleryOption = MyBase.Columns("GalleryOption")
            Me.columnGalleryFeatured = MyBase.Columns("GalleryFeatured")
            Me.columnFeaturedPlus = MyBase.Columns("FeaturedPlus")
            Me.columnPictureEnhancements = MyBase.Columns("PictureEnhancements")
            Me.columnSuperSizePictures = MyBase.Columns("SuperSizePictures")
            Me.columnPictureShow = MyBase.Columns("PictureShow")
            Me.columnPicturePack = MyBase.Columns("PicturePack")
            Me.columnTitle = MyBase.Columns("Title")
            Me.columnSubtitleUsed = MyBase.Columns("SubtitleUsed")
            Me.columnSubtitle = MyBase.Columns("Subtitle")
            Me.columnBold = MyBase.Columns("Bold")
            Me.columnHighlight = MyBase.Columns("Highlight")
            Me.columnFeaturedCategoryAuction = MyBase.Columns("FeaturedCategoryAuction")
            Me.columnHomePageFeatured = MyBase.Columns("HomePageFeatured")
            Me.columnCounterType = MyBase.Columns("CounterType")
            Me.columnPaymentID = MyBase.Columns("PaymentID")
            Me.columnPostageID = MyBase.Columns("PostageID")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnPostageCost = MyBase.Columns("PostageCost")
            Me.columnInternationalPostageCost = MyBase.Columns("InternationalPostageCost")
            Me.columnPostalInsuranceOffered = MyBase.Columns("PostalInsuranceOffered")
            Me.columnPostalInsuranceCost = MyBase.Columns("PostalInsuranceCost")
            Me.columnPostageDiscountOffered = MyBase.Columns("PostageDiscountOffered")
            Me.columnReturnsAccepted = MyBase.Columns("ReturnsAccepted")
            Me.columnReturnsPolicyID = MyBase.Columns("ReturnsPolicyID")
            Me.columnPaymentInstructionsUsed = MyBase.Columns("PaymentInstructionsUsed")
            Me.columnPaymentInstructionsID = MyBase.Columns("PaymentInstructionsID")
            Me.columnBidCount = MyBase.Columns("BidCount")
            Me.columnCurrentPrice = MyBase.Columns("CurrentPrice")
            Me.columnBestOfferEnabled = MyBase.Columns("BestOfferEnabled")
            Me.columnWatchCount = MyBase.Columns("WatchCount")
            Me.columnMaxWatchCount = MyBase.Columns("MaxWatchCount")
            Me.columnMessageCount = MyBase.Columns("MessageCount")
            Me.columnEnded = MyBase.Columns("Ended")
        End Sub
        
    End Class
    
End Class
