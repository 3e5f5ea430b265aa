Option Strict Off
Option Explicit On

Partial Public Class dalriraDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListedItemsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSavedItemID = New Global.System.Data.DataColumn("SavedItemID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSavedItemID)
            Me.columnListingType = New Global.System.Data.DataColumn("ListingType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListingType)
            Me.columnUserID = New Global.System.Data.DataColumn("UserID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserID)
            Me.columnListingTime = New Global.System.Data.DataColumn("ListingTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListingTime)
            Me.columnListingItemId = New Global.System.Data.DataColumn("ListingItemId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnListingItemId)
            Me.columnTemplateItem = New Global.System.Data.DataColumn("TemplateItem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateItem)
            Me.columnTemplate = New Global.System.Data.DataColumn("Template", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplate)
            Me.columnTemplateId = New Global.System.Data.DataColumn("TemplateId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateId)
            Me.columnTemplateCategoryId = New Global.System.Data.DataColumn("TemplateCategoryId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateCategoryId)
            Me.columnAuctionDescription = New Global.System.Data.DataColumn("AuctionDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAuctionDescription)
            Me.columnAdditionalInformation = New Global.System.Data.DataColumn("AdditionalInformation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAdditionalInformation)
            Me.columnMainCategoryID = New Global.System.Data.DataColumn("MainCategoryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMainCategoryID)
            Me.columnSecondaryCategoryID = New Global.System.Data.DataColumn("SecondaryCategoryID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSecondaryCategoryID)
            Me.columnItemTitle = New Global.System.Data.DataColumn("ItemTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemTitle)
            Me.columnSubtitle = New Global.System.Data.DataColumn("Subtitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubtitle)
            Me.columnItemDescription = New Global.System.Data.DataColumn("ItemDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemDescription)
            Me.columnStartingPrice = New Global.System.Data.DataColumn("StartingPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartingPrice)
            Me.columnStartingPriceCurrency = New Global.System.Data.DataColumn("StartingPriceCurrency", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartingPriceCurrency)
            Me.columnReservePrice = New Global.System.Data.DataColumn("ReservePrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReservePrice)
            Me.columnBuyItNowPrice = New Global.System.Data.DataColumn("BuyItNowPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyItNowPrice)
            Me.columnEnableBestOffer = New Global.System.Data.DataColumn("EnableBestOffer", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnableBestOffer)
            Me.columnImmediatePayment = New Global.System.Data.DataColumn("ImmediatePayment", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImmediatePayment)
            Me.columnDonateToCharity = New Global.System.Data.DataColumn("DonateToCharity", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDonateToCharity)
            Me.columnDonateToCharityName = New Global.System.Data.DataColumn("DonateToCharityName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDonateToCharityName)
            Me.columnDonateCharityPercentage = New Global.System.Data.DataColumn("DonateCharityPercentage", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDonateCharityPercentage)
            Me.columnDuration = New Global.System.Data.DataColumn("Duration", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDuration)
            Me.columnPrivateListing = New Global.System.Data.DataColumn("PrivateListing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrivateListing)
            Me.columnQuantity = New Global.System.Data.DataColumn("Quantity", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity)
            Me.columnGalleryPictureFilename = New Global.System.Data.DataColumn("GalleryPictureFilename", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGalleryPictureFilename)
            Me.columnEnhancements = New Global.System.Data.DataColumn("Enhancements", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnhancements)
            Me.columnGalleryOption = New Global.System.Data.DataColumn("GalleryOption", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGalleryOption)
            Me.columnGalleryFeatured = New Global.System.Data.DataColumn("GalleryFeatured", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGalleryFeatured)
            Me.columnFeaturedPlus = New Global.System.Data.DataColumn("FeaturedPlus", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeaturedPlus)
            Me.columnSuperSizePictures = New Global.System.Data.DataColumn("SuperSizePictures", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuperSizePictures)
            Me.columnPictureShow = New Global.System.Data.DataColumn("PictureShow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureShow)
            Me.columnPicturePack = New Global.System.Data.DataColumn("PicturePack", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicturePack)
            Me.columnBold = New Global.System.Data.DataColumn("Bold", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBold)
            Me.columnHighlight = New Global.System.Data.DataColumn("Highlight", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHighlight)
            Me.columnFeaturedCategoryAuction = New Global.System.Data.DataColumn("FeaturedCategoryAuction", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFeaturedCategoryAuction)
            Me.columnHomePageFeatured = New Global.System.Data.DataColumn("HomePageFeatured", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHomePageFeatured)
            Me.columnCounterType = New Global.System.Data.DataColumn("CounterType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCounterType)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnShippingService1 = New Global.System.Data.DataColumn("ShippingService1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingService1)
            Me.columnShippingService2 = New Global.System.Data.DataColumn("ShippingService2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingService2)
            Me.columnShippingService3 = New Global.System.Data.DataColumn("ShippingService3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingService3)
            Me.columnPostageCost1 = New Global.System.Data.DataColumn("PostageCost1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostageCost1)
            Me.columnPostageCost2 = New Global.System.Data.DataColumn("PostageCost2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostageCost2)
            Me.columnPostageCost3 = New Global.System.Data.DataColumn("PostageCost3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostageCost3)
            Me.columnInternationalPostageCost = New Global.System.Data.DataColumn("InternationalPostageCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInternationalPostageCost)
            Me.columnPostalInsuranceOffered = New Global.System.Data.DataColumn("PostalInsuranceOffered", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalInsuranceOffered)
            Me.columnPostalInsuranceCost = New Global.System.Data.DataColumn("PostalInsuranceCost", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalInsuranceCost)
            Me.columnPostageDiscountOffered = New Global.System.Data.DataColumn("PostageDiscountOffered", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostageDiscountOffered)
            Me.columnReturnsAccepted = New Global.System.Data.DataColumn("ReturnsAccepted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnsAccepted)
            Me.columnReturnsPolicy = New Global.System.Data.DataColumn("ReturnsPolicy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReturnsPolicy)
            Me.columnPaymentInstructionsUsed = New Global.System.Data.DataColumn("PaymentInstructionsUsed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentInstructionsUsed)
            Me.columnPaymentInstructions = New Global.System.Data.DataColumn("PaymentInstructions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentInstructions)
            Me.columnInsuranceOption = New Global.System.Data.DataColumn("InsuranceOption", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsuranceOption)
            Me.columnInsuranceFee = New Global.System.Data.DataColumn("InsuranceFee", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsuranceFee)
            Me.columnInsuranceTotal = New Global.System.Data.DataColumn("InsuranceTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInsuranceTotal)
            Me.columnLocation = New Global.System.Data.DataColumn("Location", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocation)
            Me.columnPaypal = New Global.System.Data.DataColumn("Paypal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaypal)
            Me.columnPostalOrder_BankersDraft = New Global.System.Data.DataColumn("PostalOrder_BankersDraft", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPostalOrder_BankersDraft)
            Me.columnPersonalCheque = New Global.System.Data.DataColumn("PersonalCheque", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonalCheque)
            Me.columnOtherSeeDescription = New Global.System.Data.DataColumn("OtherSeeDescription", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOtherSeeDescription)
            Me.columnCreditCards = New Global.System.Data.DataColumn("CreditCards", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCards)
            Me.columnEscrow = New Global.System.Data.DataColumn("Escrow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEscrow)
            Me.columnPaypalEmailAddress = New Global.System.Data.DataColumn("PaypalEmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaypalEmailAddress)
            Me.columnWorldwide = New Global.System.Data.DataColumn("Worldwide", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorldwide)
            Me.columnNorthSouthAmerica = New Global.System.Data.DataColumn("NorthSouthAmerica", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNorthSouthAmerica)
            Me.columnUnitedStates = New Global.System.Data.DataColumn("UnitedStates", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitedStates)
            Me.columnCanada = New Global.System.Data.DataColumn("Canada", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCanada)
            Me.columnEurope = New Global.System.Data.DataColumn("Europe", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEurope)
            Me.columnEuropeanUnion = New Global.System.Data.DataColumn("EuropeanUnion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEuropeanUnion)
            Me.columnIreland = New Global.System.Data.DataColumn("Ireland", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIreland)
            Me.columnFrance = New Global.System.Data.DataColumn("France", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFrance)
            Me.columnGermany = New Global.System.Data.DataColumn("Germany", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGermany)
            Me.columnAsia = New Global.System.Data.DataColumn("Asia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsia)
            Me.columnAustralia = New Global.System.Data.DataColumn("Australia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAustralia)
            Me.columnJapan = New Global.System.Data.DataColumn("Japan", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJapan)
            Me.columnMexico = New Global.System.Data.DataColumn("Mexico", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMexico)
            Me.columnLocalPickupOnly = New Global.System.Data.DataColumn("LocalPickupOnly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalPickupOnly)
            Me.columnShippingType1 = New Global.System.Data.DataColumn("ShippingType1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingType1)
            Me.columnShippingCost1 = New Global.System.Data.DataColumn("ShippingCost1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCost1)
            Me.columnShippingServicePriority1 = New Global.System.Data.DataColumn("ShippingServicePriority1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingServicePriority1)
            Me.columnShippingType2 = New Global.System.Data.DataColumn("ShippingType2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingType2)
            Me.columnShippingCost2 = New Global.System.Data.DataColumn("ShippingCost2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCost2)
            Me.columnShippingServicePriority2 = New Global.System.Data.DataColumn("ShippingServicePriority2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingServicePriority2)
            Me.columnShippingType3 = New Global.System.Data.DataColumn("ShippingType3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingType3)
            Me.columnShippingCost3 = New Global.System.Data.DataColumn("ShippingCost3", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCost3)
            Me.columnShippingServicePriority3 = New Global.System.Data.DataColumn("ShippingServicePriority3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingServicePriority3)
            Me.columnSavedItemID.AutoIncrement = true
            Me.columnListingType.MaxLength = 50
            Me.columnListingItemId.MaxLength = 50
            Me.columnTemplate.MaxLength = 536870910
            Me.columnAuctionDescription.MaxLength = 536870910
            Me.columnAdditionalInformation.MaxLength = 536870910
            Me.columnItemTitle.MaxLength = 55
            Me.columnSubtitle.MaxLength = 55
            Me.columnItemDescription.MaxLength = 536870910
            Me.columnStartingPriceCurrency.MaxLength = 3
            Me.columnDonateToCharityName.MaxLength = 50
            Me.columnGalleryPictureFilename.MaxLength = 255
            Me.columnEnhancements.MaxLength = 50
            Me.columnCounterType.MaxLength = 50
            Me.columnShippingService1.MaxLength = 50
            Me.columnShippingService2.MaxLength = 50
            Me.columnShippingService3.MaxLength = 50
            Me.columnReturnsPolicy.MaxLength = 536870910
            Me.columnPaymentInstructions.MaxLength = 536870910
            Me.columnInsuranceOption.MaxLength = 50
            Me.columnLocation.MaxLength = 50
            Me.columnPaypalEmailAddress.MaxLength = 100
            Me.columnShippingType1.MaxLength = 50
            Me.columnShippingType2.MaxLength = 50
            Me.columnShippingType3.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewListedItemsRow() As ListedItemsRow
            Return CType(Me.NewRow,ListedItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListedItemsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListedItemsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ListedItemsRowChangedEvent) Is Nothing) Then
                RaiseEvent ListedItemsRowChanged(Me, New ListedItemsRowChangeEvent(CType(e.Row,ListedItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ListedItemsRowChangingEvent) Is Nothing) Then
                RaiseEvent ListedItemsRowChanging(Me, New ListedItemsRowChangeEvent(CType(e.Row,ListedItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ListedItemsRowDeletedEvent) Is Nothing) Then
                RaiseEvent ListedItemsRowDeleted(Me, New ListedItemsRowChangeEvent(CType(e.Row,ListedItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ListedItemsRowDeletingEvent) Is Nothing) Then
                RaiseEvent ListedItemsRowDeleting(Me, New ListedItemsRowChangeEvent(CType(e.Row,ListedItemsRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveListedItemsRow(ByVal row As ListedItemsRow)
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
            attribute2.FixedValue = "ListedItemsDataTable"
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
    Partial Public Class ListingPicturesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSubItemID As Global.System.Data.DataColumn
        
        Private columnPictureFilename As Global.System.Data.DataColumn
        
        Private columnRemoteFilename As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ListingPictures"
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
        Public ReadOnly Property SubItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureFilenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureFilename
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RemoteFilenameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemoteFilename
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ListingPicturesRow
            Get
                Return CType(Me.Rows(index),ListingPicturesRow)
            End Get
        End Property
        
        Public Event ListingPicturesRowChanging As ListingPicturesRowChangeEventHandler
        
        Public Event ListingPicturesRowChanged As ListingPicturesRowChangeEventHandler
        
        Public Event ListingPicturesRowDeleting As ListingPicturesRowChangeEventHandler
        
        Public Event ListingPicturesRowDeleted As ListingPicturesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddListingPicturesRow(ByVal row As ListingPicturesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddListingPicturesRow(ByVal SubItemID As Integer, ByVal PictureFilename As String, ByVal RemoteFilename As String) As ListingPicturesRow
            Dim rowListingPicturesRow As ListingPicturesRow = CType(Me.NewRow,ListingPicturesRow)
            Dim columnValuesArray() As Object = New Object() {SubItemID, PictureFilename, RemoteFilename}
            rowListingPicturesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowListingPicturesRow)
            Return rowListingPicturesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ListingPicturesDataTable = CType(MyBase.Clone,ListingPicturesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ListingPicturesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSubItemID = MyBase.Columns("SubItemID")
            Me.columnPictureFilename = MyBase.Columns("PictureFilename")
            Me.columnRemoteFilename = MyBase.Columns("RemoteFilename")
        End Sub
        
    End Class
    
End Class
