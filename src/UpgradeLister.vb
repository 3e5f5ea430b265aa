''' <summary>
''' Loads listing rows from a comma-separated export into public String fields named after its
''' header columns. A reader treats the first line as column names, splits each later line on commas
''' outside double quotes, and passes each cell to SetProperty, which strips punctuation from the
''' column name and sets the matching field by reflection. cTurboLister then calls Update for every
''' row, writing a ListedItems record and a ShippingCalculator record keyed on the new SavedItemId.
''' cTurboListerTLFormat only fills its fields, from one chosen row or from all rows.
''' GetDurationFromString derives the numeric Duration from the duration text.
''' </summary>
Public Class cTurboLister
    ''' <summary>
    ''' A field is filled from the CSV column whose header, once colons, hyphens, spaces and dots
    ''' are removed, equals the field name exactly, including letter case. A header with no such
    ''' field is ignored.
    ''' </summary>
    Public SiteID As String
    Public Format As String
    Public Title As String
    Public SubTitle As String
    Public CustomLabel As String
    ''' <summary>
    ''' Category and Category2 must hold whole-number text when present, because Update converts
    ''' them with CType to Integer. Text such as "abc" throws, which ends the import at that row.
    ''' </summary>
    Public Category As String
    Public Category2 As String
    Public StoreCategory As String
    Public StoreCategory2 As String
    Public Quantity As String
    Public LotSize As String
    Public Currency As String
    Public StartPrice As String
    Public BuyItNowPrice As String
    Public ReservePrice As String
    ''' <summary>
    ''' Update saves Duration twice: as the raw text in DurationString and as the number
    ''' GetDurationFromString extracts from it.
    ''' </summary>
    Public Duration As String
    Public PrivateAuction As String
    Public Country As String

    Public ProductIDType As String
    Public ProductIDValue As String
    Public ItemID As String

    Public Description As String
    Public Counter As String
    Public PicURL As String
    ''' <summary>
    ''' BoldTitle, Highlight, PrivateAuction, BestOffer, ImmediatePayRequired and ShippingIrregular
    ''' become Booleans in Update. VB conversion accepts "True" or "False" in any letter case, or
    ''' numeric text, so "0" gives False and "1" gives True.
    ''' </summary>
    Public BoldTitle As String
    Public Featured As String
    Public GalleryType As String
    Public Highlight As String
    Public Border As String
    Public Subtitleinsearchresutls As String
    Public PostalCode As String
    Public Location As String
    Public NowandNew As String
    Public ImmediatePayRequired As String
    Public ApplyShippingDiscount As String
    Public ProxyItem As String
    Public VATPercent As String
    Public PaymentInstructions As String

    Public InsuranceOption As String
    Public InsuranceFee As String
    Public DomesticInsuranceOption As String
    Public DomesticInsuranceFee As String
    Public PackagingHandlingCosts As String
    Public InternationalPackagingHandlingCosts As String


    Public PayPalAccepted As String
    Public PayPalEmailAddress As String
    Public GiftIcon As String
    Public GiftExpressShipping As String
    Public GiftShipToRecipient As String
    Public GiftWrap As String

    Public SalesTaxPercent As String
    Public SalesTaxState As String
    Public ShippingInTax As String
    Public UseTaxTable As String
    Public CashOnPickupAccepted As String
    Public CCAccepted As String

    Public AmEx As String
    Public Discover As String
    Public VisaMastercard As String

    Public COD As String
    Public CODPrePayDelivery As String
    Public PostalTransfer As String
    Public MOCashiers As String

    Public PersonalCheck As String
    Public MoneyXferAccepted As String
    Public MoneyXferAcceptedinCheckout As String


    Public PaymentOther As String
    Public OtherOnlinePayments As String
    Public PaymentSeeDescription As String
    Public Escrow As String
    Public ShippingType As String
    Public InternationalShippingType As String
    Public ShipFromZipCode As String
    Public ShippingIrregular As String
    Public ShippingPackage As String
    Public WeightMajor As String
    Public WeightMinor As String
    Public WeightUnit As String
    Public MeasurementUnit As String
    ''' <summary>
    ''' Expected as three whole numbers separated by "|", which Update reads as length, width and
    ''' depth. For example, "12|8|4" gives 12, 8 and 4. Fewer than three parts throws an
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public PackageDimension As String

    ''' <summary>
    ''' A non-Nothing CharityID on its own makes Update set DonateToCharity and also write
    ''' CharityName and DonationPercentage.
    ''' </summary>
    Public CharityID As String
    Public CharityName As String
    Public DonationPercentage As String

    Public ShippingService1Option As String
    Public ShippingService1Cost As String
    Public ShippingService1AdditionalCost As String
    Public ShippingService1Priority As String
    Public ShippingService1AddSurcharge As String
    Public ShippingService1SurchargeVal As String
    Public ShippingService2Option As String
    Public ShippingService2Cost As String
    Public ShippingService2AdditionalCost As String
    Public ShippingService2Priority As String
    Public ShippingService2AddSurcharge As String
    Public ShippingService2SurchargeVal As String
    Public ShippingService3Option As String
    Public ShippingService3Cost As String
    Public ShippingService3AdditionalCost As String
    Public ShippingService3Priority As String
    Public ShippingService3AddSurcharge As String
    Public ShippingService3SurchargeVal As String
    Public ShippingService4Option As String
    Public ShippingService4Cost As String
    Public ShippingService4AdditionalCost As String
    Public ShippingService4Priority As String
    Public ShippingService4AddSurcharge As String
    Public ShippingService4SurchargeVal As String
    Public ShippingService5Option As String
    Public ShippingService5Cost As String
    Public ShippingService5AdditionalCost As String
    Public ShippingService5Priority As String
    Public ShippingService5AddSurcharge As String
    Public ShippingService5SurchargeVal As String

    Public GetItFast As String
    Public DispatchTimeMax As String

    Public IntlShippingService1Option As String
    Public IntlShippingService1Cost As String
    Public IntlShippingService1AdditionalCost As String
    Public IntlShippingService1Locations As String
    Public IntlShippingService1Priority As String
    Public IntlShippingService2Option As String
    Public IntlShippingService2Cost As String
    Public IntlShippingService2AdditionalCost As String
    Public IntlShippingService2Locations As String
    Public IntlShippingService2Priority As String
    Public IntlShippingService3Option As String
    Public IntlShippingService3Cost As String
    Public IntlShippingService3AdditionalCost As String
    Public IntlShippingService3Locations As String
    Public IntlShippingService3Priority As String
    Public IntlShippingService4Option As String
    Public IntlShippingService4Cost As String
    Public IntlShippingService4AdditionalCost As String
    Public IntlShippingService4Locations As String
    Public IntlShippingService4Priority As String
    Public IntlShippingService5Option As String
    Public IntlShippingService5Cost As String
    Public IntlShippingService5AdditionalCost As String
    Public IntlShippingService5Locations As String
    Public IntlShippingService5Priority As String

    Public IntlAddnlShiptoLocations As String


    Public PaisaPayAccepted As String
    Public DigitalDeliveryDetailsMethod As String
    Public DigitalDeliveryDetailsRequirements As String
    Public DigitalDeliveryDetailsInstructions As String
    Public DigitalDeliveryDetailsURL As String

    Public BasicUpgradePackBundle As String
    Public ValuePackBundle As String
    Public ProPackPlusBundle As String
    Public BestOffer As String
    Public AutoDecline As String
    Public MinBestOfferPrice As String
    Public BestOfferRejectMessage As String

    Public LocalOnlyChk As String
    Public LocalListingDistance As String

    Public SkypeChat As String
    Public SkypeVoice As String
    Public SkypeName As String
    Public SkypeEnabled As String
    Public SkypeOption As String
    Public SkypeID As String

    Public ShipToRegistrationCountry As String
    Public ZeroFeedbackScore As String
    Public MinimumFeedbackScore As String
    Public MaximumUnpaidItemStrikes As String
    Public MaximumItemCount As String
    Public MaximumItemMinimumFeedbackScore As String
    Public LinkedPayPalAccount As String
    Public VerifiedUser As String
    Public VerifiedUserMinimumFeedbackScore As String

    Public ContactPrimaryPhone As String
    Public ContactSecondaryPhone As String
    Public LocationInfo As String

    Public ProStores As String
    Public ProStoresEnabled As String
    Public ProStoresName As String

    ''' <summary>
    ''' Update sets this from the ListedItems table right after inserting a row, and uses it as the
    ''' key of the matching ShippingCalculator row. After an import it holds the id of the last row
    ''' saved.
    ''' </summary>
    Public SavedItemId As Long


    ''' <summary>
    ''' Writes the current field values as one ListedItems row plus one ShippingCalculator row. A
    ''' field that is Nothing is left out of the write. Nothing here means the current row had no
    ''' value in that column.
    ''' </summary>
    Private Sub Update()
        ' One cDatabase object serves both writes. UpdateInit is called before each group of
        ' UpdateAdd calls, so the listing columns and the shipping columns are built as separate
        ' groups.
        Dim lDatabase As New cDatabase
        lDatabase.UpdateInit()
        ' Format, ItemID, Title, Description, Currency and Duration are passed even when Nothing,
        ' unlike the guarded fields below. A Nothing Duration becomes 0 in the Duration column.
        lDatabase.UpdateAdd("ListingType", Format)
        lDatabase.UpdateAdd("UserId", CurrentUserID)
        lDatabase.UpdateAdd("ListingTime", Now())
        lDatabase.UpdateAdd("ListingItemId", ItemID)
        ' Integer and Long conversions round fractional text, so "4.6" becomes 5, and they throw
        ' on non-numeric text.
        If Category IsNot Nothing Then lDatabase.UpdateAdd("MainCategoryId", CType(Category, Integer))
        If Category2 IsNot Nothing Then lDatabase.UpdateAdd("SecondaryCategoryId", CType(Category2, Integer))
        lDatabase.UpdateAdd("ItemTitle", Title)
        If SubTitle IsNot Nothing Then lDatabase.UpdateAdd("SubTitle", SubTitle)
        lDatabase.UpdateAdd("ItemDescription", Description)
        ' Prices are stored as Single, which keeps only about seven significant digits.
        If StartPrice IsNot Nothing Then lDatabase.UpdateAdd("StartingPrice", CType(StartPrice, Single))
        lDatabase.UpdateAdd("StartingPriceCurrency", Currency)
        If ReservePrice IsNot Nothing Then lDatabase.UpdateAdd("ReservePrice", CType(ReservePrice, Single))
        If BuyItNowPrice IsNot Nothing Then lDatabase.UpdateAdd("BuyItNowPrice", CType(BuyItNowPrice, Single))
        If BestOffer IsNot Nothing Then lDatabase.UpdateAdd("EnableBestOffer", CType(BestOffer, Boolean))
        If ImmediatePayRequired IsNot Nothing Then lDatabase.UpdateAdd("ImmediatePayment", CType(ImmediatePayRequired, Boolean))
        If CharityID IsNot Nothing Then
            lDatabase.UpdateAdd("DonateToCharity", True)
            lDatabase.UpdateAdd("DonateToCharityName", CharityName)
            lDatabase.UpdateAdd("DonateCharityPercentage", CType(DonationPercentage, Integer))
        End If
        lDatabase.UpdateAdd("DurationString", Duration)
        ' Only the number after the first underscore is kept, so duration text with no underscore
        ' stores 0 here.
        lDatabase.UpdateAdd("Duration", GetDurationFromString(Duration))
        If PrivateAuction IsNot Nothing Then lDatabase.UpdateAdd("PrivateListing", CType(PrivateAuction, Boolean))
        If Quantity IsNot Nothing Then lDatabase.UpdateAdd("Quantity", CType(Quantity, Integer))
        If BoldTitle IsNot Nothing Then lDatabase.UpdateAdd("Bold", CType(BoldTitle, Boolean))
        If Highlight IsNot Nothing Then lDatabase.UpdateAdd("Highlight", CType(Highlight, Boolean))
        If Counter IsNot Nothing Then lDatabase.UpdateAdd("CounterType", Counter)
        If StoreCategory IsNot Nothing Then lDatabase.UpdateAdd("StoreCatId1", CType(StoreCategory, Long))
        If StoreCategory2 IsNot Nothing Then lDatabase.UpdateAdd("StoreCatId2", CType(StoreCategory2, Long))
        If ProductIDValue IsNot Nothing Then lDatabase.UpdateAdd("ProductId", CType(ProductIDValue, Long))
        If ProductIDType IsNot Nothing Then lDatabase.UpdateAdd("ProductType", ProductIDType)

        ' The ListedItems row must be written before GetLastEntry runs, because SavedItemId is
        ' read back from that table and keys the shipping row below.
        Dim lCount As Integer = lDatabase.CreateWrite("ListedItems", "").RecordsAffected
        SavedItemId = cDatabase.GetLastEntry("ListedItems", "SavedItemId")


        ' The shipping columns follow the same rule: a Nothing field is skipped. Weights are
        ' converted to Long, so fractional weight text is rounded.
        lDatabase.UpdateInit()
        If WeightMajor IsNot Nothing Then lDatabase.UpdateAdd("WeightMajor", CType(WeightMajor, Long))
        If WeightMinor IsNot Nothing Then lDatabase.UpdateAdd("WeightMinor", CType(WeightMinor, Long))
        If PostalCode IsNot Nothing Then lDatabase.UpdateAdd("PostalCode", PostalCode)
        If PackageDimension IsNot Nothing Then
            Dim lDimens() As String
            lDimens = Split(PackageDimension, "|")
            ' Parts are taken by position: index 0 is length, 1 is width and 2 is depth. Any parts
            ' after the third are ignored.
            lDatabase.UpdateAdd("PackageLength", CType(lDimens(0), Long))
            lDatabase.UpdateAdd("PackageWidth", CType(lDimens(1), Long))
            lDatabase.UpdateAdd("PackageDepth", CType(lDimens(2), Long))
        End If
        If PackagingHandlingCosts IsNot Nothing Then lDatabase.UpdateAdd("PackageHandlingCosts", PackagingHandlingCosts)
        If ShippingPackage IsNot Nothing Then lDatabase.UpdateAdd("ShippingPackage", ShippingPackage)
        If ShippingIrregular IsNot Nothing Then lDatabase.UpdateAdd("ShippingIrregular", CType(ShippingIrregular, Boolean))
        ' The filter on SavedItemID ties this write to the listing row just inserted. It is built
        ' by concatenating the Long value into the condition text.
        lCount = lDatabase.UpdateOrCreateWrite("ShippingCalculator", "SavedItemID=" & SavedItemId).RecordsAffected
    End Sub
    ''' <summary>
    ''' Reads a CSV export and saves every data row through Update, in file order. The first line
    ''' supplies the column names and is split on every comma with no quote handling, so a header
    ''' must not contain a comma.
    ''' </summary>
    Public Sub ReadTurboListerDatabase(ByVal CSVFilename As String)
        ' The reader is opened before the Try, and the Finally closes it even when a conversion in
        ' Update throws partway through the file.
        Dim lReader As New System.IO.StreamReader(CSVFilename)
        Try
        Dim lColumns() As String
        Dim lLine As String
        Dim lCurrent As String
        Dim lLine2 As String()
        Dim lCount As Integer
        lLine = lReader.ReadLine
        ' Cells are matched to column names by position: cell 0 goes to lColumns(0), cell 1 to
        ' lColumns(1), and so on.
        lColumns = Split(lLine, ",")

        ' The same instance is reused for every row. A blank cell sets its field back to Nothing so
        ' the previous row's value is not saved again.
        While lReader.EndOfStream = False
            ' Each record must sit on one physical line, because ReadLine stops at a line break
            ' even inside quotes.
            lLine = lReader.ReadLine
            lLine2 = ParseLine(lLine)
            ' Reset for each row so the cell index starts again at the first column.
            lCount = 0

            For Each lCurrent In lLine2
                ' A cell keeps any enclosing quote marks, because ParseLine only splits and never
                ' unquotes. A cell made of two quote characters is therefore not blank.
                If lCurrent <> "" Then SetProperty(lColumns(lCount), lCurrent) Else SetProperty(lColumns(lCount), Nothing)
                lCount = lCount + 1
            Next
            ' Update runs only after every cell of the row has been assigned, so each write sees
            ' one complete row.
            Update()
        End While
        Finally
            lReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Splits on each comma followed by an even number of double quotes up to the end of the line,
    ''' which is a comma outside any quoted section. For a,"b,c",d, the first comma has two quotes
    ''' ahead and splits, the inner comma has one and does not, and the last comma has none and
    ''' splits. The result is a, "b,c" and d.
    ''' </summary>
    Private Shared Function ParseLine(ByVal oneLine As String) As String()
        Const csvSplitPattern As String = ",(?=(?:[^""]*""[^""]*"")*(?![^""]*""))"
        Dim splitter As New System.Text.RegularExpressions.Regex(csvSplitPattern)
        Return splitter.Split(oneLine)
    End Function

    ''' <summary>
    ''' Sets the public instance field whose name equals FieldName once the four characters below
    ''' are removed. If no such field exists or the assignment fails, the exception is caught and
    ''' discarded, so unknown columns are skipped. Passing Nothing clears the field.
    ''' </summary>
    Public Sub SetProperty(ByVal FieldName As String, ByVal FieldValue As Object)
        ' For example, "Shipping Service-1:Option" becomes ShippingService1Option. Only these four
        ' characters are removed, so a header with other punctuation finds no field.
        FieldName = Replace(FieldName, ":", "")
        FieldName = Replace(FieldName, "-", "")
        FieldName = Replace(FieldName, " ", "")
        FieldName = Replace(FieldName, ".", "")
        Dim lArgs(0) As Object
        lArgs(0) = FieldValue
        Dim lResult As Object
        Try
            lResult = Me.GetType.InvokeMember(FieldName, Reflection.BindingFlags.SetField, Nothing, Me, lArgs)
        Catch ex As Exception
        End Try
    End Sub
End Class

''' <summary>
''' Holds the fields of a differently shaped listing export. Its reader only fills fields and never
''' writes to the database, so callers read the values directly. Column names map to fields through
''' the same punctuation-stripping SetProperty.
''' </summary>
Public Class cTurboListerTLFormat
    Public Site As String
    Public Format As String
    Public Currency As String
    Public Title As String
    Public SubtitleText As String
    Public CustomLabel As String
    Public Description As String
    Public Category1 As String
    Public Category2 As String
    Public StoreCategory As String
    Public StoreCategory2 As String

    Public PicURL As String
    Public Quantity As String
    Public LotSize As String
    Public Duration As String
    Public StartingPrice As String
    Public ReservePrice As String
    Public BINPrice As String
    Public PrivateAuction As String

    Public Counter As String

    Public Buyerpaysshipping As String
    Public PaymentInstructions As String
    Public SpecifyingShippingCosts As String
    Public InsuranceOption As String
    Public InsuranceAmount As String
    Public SalesTaxAmount As String
    Public SalesTaxState As String
    Public Applytaxtototal As String

    Public AcceptPayPal As String
    Public PayPalEmailAddress As String
    Public AcceptMOCashiers As String
    Public AcceptPersonalCheck As String
    Public AcceptVisaMastercard As String
    Public AcceptAmEx As String
    Public AcceptDiscover As String
    Public AcceptPaymentOther As String
    Public AcceptPaymentOtherOnline As String
    Public AcceptCOD As String
    Public CODPrePayDelivery As String
    Public PostalTransfer As String
    Public PaymentSeeDescription As String
    Public AcceptMoneyXfer As String

    Public CCAccepted As String
    Public CashOnPickupAccepted As String
    Public MoneyXferAccepted As String
    Public MoneyXferAcceptedinCheckout As String
    Public ShipToOption As String
    Public Escrow As String
    Public BuyerPaysFixed As String

    'Loaction Stuff
    Public LocationCityState As String
    Public LocationRegion As String
    Public LocationCountry As String

    'New Stuff
    Public TitleBarImage As String 'TitleBarImage.1                         

    Public Gallery1Gallery As String 'Gallery1.1.Gallery.1                     
    Public GalleryFeatured As String 'Gallery1.1.GalleryFeatured.1             
    Public GalleryURL As String 'Gallery1.1.GalleryURL.1                  
    Public PicInDesc As String 'PictureFromDescription.1                   
    Public PhotoOneRadio As String 'PhotoOne.1                              
    Public PhotoOneURL As String 'PhotoOneURL.1                           
    Public Gallery2GalleryPlus As String 'Gallery2.1.GalleryPlus.1             

    '###Highlight stuff###
    Public Bold As String 'BoldTitle.1          
    Public MotorsGermanySearchable As String 'PhotoOne.1         
    Public Border As String 'Border.1           
    Public LEHighlight As String 'LEHighlight.1     
    Public FeaturedPlus As String 'FeaturedPlus.1                       
    Public HomePageFeatured As String 'HomePageFeatured.1                   
    Public Subtitleinsearchresults As String 'Subtitleinsearchresults.1               

    '###Gift Icon Stuff###
    Public GiftIcon As String 'GiftIcon.1                               

    Public DepositType As String 'DepositType.1                            
    Public DepositAmount As String 'DepositAmount.1

    '###Shipping#######
    Public ShippingRate As String
    Public ShippingCarrier As String
    Public ShippingType As String
    Public ShippingPackage As String
    Public ShippingIrregular As String
    Public ShippingWeightUnit As String
    Public WeightMajor As String
    Public WeightMinor As String
    Public PackageDimension As String
    Public ShipFromZipCode As String
    Public PackagingHandlingCosts As String

    Public Year As String
    Public MakeCode As String
    Public ModelCode As String
    Public EngineCode As String
    Public ThemeId As String
    Public LayoutId As String
    Public AutoPay As String
    Public ApplyMultiitemShippingDiscount As String
    Public Attributes As String

    Public PackageLength As String
    Public PackageWidth As String
    Public PackageDepth As String

    Public ShippingServiceOptions As String
    Public VATPercent As String
    Public ProductID As String

    Public UseStockPhotoURLAsGallery As String
    Public IncludeStockPhotoURL As String
    Public IncludeProductInfo As String
    Public UniqueIdentifier As String
    Public GiftIconGiftWrap As String 'GiftIcon.1.GiftWrap.1                         
    Public GiftIconGiftExpressShipping As String 'GiftIcon.1.GiftExpressShipping.1            
    Public GiftIconGiftShipToRecipient As String ' GiftIcon.1.GiftShipToRecipient.1   

    Public InternationalShippingServiceOptions As String
    Public ShipToLocations As String


    Public Zip As String
    Public NowAndNew As String

    Public BuyerRequirementsLinkedPayPalAccount As String
    Public PMPaisaPayAccepted As String
    Public LEProPackBundle As String
    Public BestOfferEnabled As String

    '###Live Auction Info Stuff###
    Public LiveAuctionDetailsLotNumber As String
    Public LiveAuctionDetailsSellerSalesNumber As String
    Public LiveAuctionDetailsLowEstimate As String
    Public LiveAuctionDetailsHighEstimate As String
    Public LiveAuctionDetailseBayBatchNumber As String
    Public LiveAuctionDetailseBayItemInBatch As String
    Public LiveAuctionDetailsScheduleID As String
    Public LiveAuctionDetailsUserCatalogID As String

    Public ItemExportedImages As String 'Importing
    Public PhotoDisplayType As String

    Public TaxTable As String
    Public LoanCheck As String

    Public CashInPerson As String
    Public HoursToDeposit As String
    Public DaysToFullPayment As String

    Public UserHostedOptimizePictureWellBitmap As String 'LE Picture Well stuff
    Public BuyerResponsibleForShipping As String
    Public GetItFast As String
    Public DispatchTimeMax As String

    Public DigitalDeliveryDetailsRequirements As String
    Public DigitalDeliveryDetailsMethod As String
    Public DigitalDeliveryDetailsInstructions As String
    Public DigitalDeliveryDetailsURL As String

    Public CharityID As String
    Public CharityName As String
    Public DonationPercentage As String

    Public AutoDecline As String
    Public ListingDetailsMinimumBestOfferPrice As String
    Public ListingDetailsMinimumBestOfferMessage As String
    Public LEValuePackBundle As String
    Public LEProPackPlusBundle As String
    Public LEBasicUpgradePackBundle As String

    Public LocalOnlyChk As String
    Public ListingDetailsLocalListingDistance As String

    Public SkypeChat As String
    Public SkypeVoice As String
    Public SkypeName As String

    Public ContactPrimaryPhone As String
    Public ContactSecondaryPhone As String

    Public ExtendedSellerContactDetailsClassifiedAdContactByEmailEnabled As String
    Public ppl_PhoneEnabled As String

    Public BuyerRequirementsShipToRegistrationCountry As String
    Public BuyerRequirementsZeroFeedbackScore As String
    Public BuyerRequirementsMinimumFeedbackScore As String
    Public BuyerRequirementsMaximumUnpaidItemStrikes As String
    Public BuyerRequirementsMaximumItemRequirementsMaximumItemCount As String
    Public BuyerRequirementsMaximumItemRequirementsMinimumFeedbackScore As String
    Public BuyerRequirementsVerifiedUserRequirementsVerifiedUser As String
    Public BuyerRequirementsVerifiedUserRequirementsMinimumFeedbackScore As String
    Public DisableBuyerRequirements As String

    Public DomesticInsuranceOption As String
    Public DomesticInsuranceAmount As String
    Public InternationalShippingType As String
    Public InternationalPackagingHandlingCosts As String

    Public ProStoresName As String
    Public ProStoresEnabled As String

    Public DomesticProfileDiscount As String
    Public InternationalProfileDiscount As String
    Public ApplyProfileDomestic As String
    Public ApplyProfileInternational As String
    Public SellerTags As String

    ''' <summary>
    ''' With LineNum 0 or less, every data row is read in turn. With a positive LineNum, only that
    ''' data row is read, counting from 1 after the header, so LineNum 3 skips two data lines and
    ''' parses the third.
    ''' </summary>
    Public Sub ReadTurboListerDatabaseTLF(ByVal CSVFilename As String, Optional ByVal LineNum As Integer = 0)
        Dim lReader As New System.IO.StreamReader(CSVFilename)
        Try
        Dim lColumns() As String
        Dim lLine As String
        Dim lCurrent As String
        Dim lLine2 As String()
        Dim lCount As Integer
        lLine = lReader.ReadLine
        lColumns = Split(lLine, ",")

        If LineNum > 0 Then
            'Skip to the specific line
            For lCount = 1 To LineNum - 1
                lReader.ReadLine()
            Next

            'Read only the specific line
            lLine = lReader.ReadLine()
            lLine2 = ParseLine(lLine)
            lCount = 0

            For Each lCurrent In lLine2
                ' Blank cells are skipped here rather than cleared, so such a field keeps whatever
                ' value it had before this call.
                If lCurrent <> "" Then SetProperty(lColumns(lCount), lCurrent)
                lCount = lCount + 1
            Next
        Else
            ' No row is saved in this loop. Because blank cells leave fields untouched, each field
            ' ends up holding the last non-blank value its column had in the file.
            While Not lReader.EndOfStream
                lLine = lReader.ReadLine
                lLine2 = ParseLine(lLine)
                lCount = 0

                For Each lCurrent In lLine2
                    If lCurrent <> "" Then SetProperty(lColumns(lCount), lCurrent)
                    lCount = lCount + 1
                Next
            End While
        End If
        Finally
            lReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same comma-outside-quotes split as cTurboLister.ParseLine. The two are separate Private
    ''' Shared functions, so a change to one does not reach the other.
    ''' </summary>
    Private Shared Function ParseLine(ByVal oneLine As String) As String()
        Const csvSplitPattern As String = ",(?=(?:[^""]*""[^""]*"")*(?![^""]*""))"
        Dim splitter As New System.Text.RegularExpressions.Regex(csvSplitPattern)
        Return splitter.Split(oneLine)
    End Function

    ''' <summary>
    ''' Same name cleanup and reflection lookup as cTurboLister.SetProperty, but applied to this
    ''' class's fields. Unmatched names are skipped without error.
    ''' </summary>
    Public Sub SetProperty(ByVal FieldName As String, ByVal FieldValue As Object)
        FieldName = Replace(FieldName, ":", "")
        FieldName = Replace(FieldName, "-", "")
        FieldName = Replace(FieldName, " ", "")
        FieldName = Replace(FieldName, ".", "")
        Dim lArgs(0) As Object
        lArgs(0) = FieldValue
        Dim lResult As Object
        Try
            lResult = Me.GetType.InvokeMember(FieldName, Reflection.BindingFlags.SetField, Nothing, Me, lArgs)
        Catch ex As Exception
        End Try
    End Sub

End Class

''' <summary>
''' Module members are called without qualification from cTurboLister.Update.
''' </summary>
Module mTurboLister
    ''' <summary>
    ''' Returns the whole number after the first underscore, or 0 when there is no underscore or the
    ''' rest is not numeric. "X_7" gives 7, "X_" gives 0 because the rest is empty, "X_7_2" gives 0
    ''' because "7_2" is not numeric, and Nothing gives 0 because InStr finds no underscore.
    ''' </summary>
    Function GetDurationFromString(ByVal DurVal As String) As Integer
        Dim lReturnString As String = ""
        If InStr(DurVal, "_") > 0 Then
            lReturnString = Mid((DurVal), (InStr(DurVal, "_") + 1))
            If IsNumeric(lReturnString) Then
                Return CType(lReturnString, Integer)
            End If
            Return CType("0", Integer)
        Else
            Return CType("0", Integer)
        End If
    End Function
End Module
