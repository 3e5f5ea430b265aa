Imports eBay.Service.Util
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports System.IO
Public Class cListVerifyItem
    ''' <summary>
    ''' itemd is replaced with a new item at the start of each call that finds its saved row, so
    ''' no property carries over from an earlier call on the same instance.
    ''' </summary>
    Dim itemd As New ItemType
    ''' <summary>
    ''' Shared with every helper that talks to the service: ctlShipping, ctlShipToLocations,
    ''' cEPSPictures and the AddItemCall all receive this context, and Context.Site picks the site
    ''' for ship-to locations, so it must be assigned before LoadItem or TransferItem is called.
    ''' </summary>
    Public Context As ApiContext

    ''' <summary>
    ''' Lists again the saved item whose SavedItemId is PrevItemID. The returned AddItemOut carries
    ''' Title and Cat1, plus Cat2 when the secondary category is above zero, and any picture
    ''' addresses written for template types 1 and 2. After a successful listing it also holds Fee,
    ''' FeeCollection and ItemID; ErrorString is set instead when the row is missing, the rotated
    ''' picture can't be saved or the listing call throws. Exceptions from reading fields or parsing
    ''' shipping enums are not caught here and reach the caller.
    ''' </summary>
    Public Function LoadItem(ByVal PrevItemID As Long) As AddVerifyItem.AddItemOut


        Dim res As New AddVerifyItem.AddItemOut
        Dim rc As ADODB.Recordset
        ' Allocated only when TemplateType is not 0, and every later use sits behind a
        ' TemplateType = 1 test, so a type 0 item never touches it.
        Dim TemplateItems() As cTemplates.DescItemsType
        ' Allocated as 24 slots whenever TemplateType is not 0 and either the TemplateItems query
        ' is empty or the type is not 1; it is used only behind TemplateType = 2 tests.
        Dim MultiPic() As cAddItem.MultiPicsType


        ' The single row read here supplies every listing field below, and rc stays open until all
        ' of them, including the Template column used by the template builders, have been read.
        Dim sql As String = "Select * from listeditems where (SavedItemId=" & PrevItemID.ToString & ")"
        rc = New ADODB.Recordset
        rc.ActiveConnection = cnn
        rc.Open(sql)

        Dim ds As String
        Dim ListItemTemplate As cTemplates.TemplateItemType
        Dim PrevtemplateType As Integer

        Dim rs1 As New ADODB.Recordset
        Dim MultiMainDesc As String
        Dim AuctionDescription As String = ""
        Dim PaymentInstructions, ReturnsPolicy, MainDesc As String
        AuctionDescription = ""
        PaymentInstructions = ""
        ReturnsPolicy = ""
        MainDesc = ""
        Dim AuctionTitle As String = ""
        Dim _ds As String

        ' At EOF the call stops here and returns res with ErrorString set, without listing.
        If rc.EOF Then
            rc.Close()
            res.ErrorString = "Saved item " & PrevItemID.ToString & " not found"
            Return res
        End If
        ' Always true once the early return has run, so the block below always executes for a
        ' found row.
        If rc.EOF = False Then
            itemd = New ItemType

            With itemd
                ' TemplateType steers the description, picture and upload paths below: 0 keeps the
                ' stored description, 1 builds the multiple-items template and 2 the
                ' multiple-pictures template.
                PrevtemplateType = rc.Fields("TemplateType").Value
                ' Only rows saved from a template update LastTemplate; a NULL id or category
                ' becomes -1 and a NULL template text becomes an empty string, and otherwise
                ' LastTemplate keeps whatever it held before the call.
                If rc.Fields("TemplateItem").Value Then
                    LastTemplate.TemplateId = IIf(rc.Fields("TemplateId").Value Is DBNull.Value, -1, rc.Fields("TemplateId").Value)
                    LastTemplate.TemplateString = IIf(rc.Fields("Template").Value Is DBNull.Value, "", rc.Fields("Template").Value)
                    LastTemplate.TemplateCategoryId = IIf(rc.Fields("TemplateCategoryId").Value Is DBNull.Value, -1, rc.Fields("TemplateCategoryId").Value)
                End If
                .Title = rc.Fields("ItemTitle").Value
                res.Title = itemd.Title
                AuctionTitle = .Title
                .SubTitle = rc.Fields("SubTitle").Value

                Try
                    ' An unknown or empty ListingType name makes Enum.Parse throw; the empty Catch
                    ' leaves ListingType at the value a new ItemType starts with, and the listing
                    ' still goes ahead.
                    .ListingType = System.Enum.Parse(GetType(ListingTypeCodeType), rc.Fields("ListingType").Value.ToString)
                Catch ex As Exception

                End Try

                ' Currency and country come from mSiteInfo, not from the row, so a saved item is
                ' listed in the current site's currency, and the prices set in this method use the
                ' same code.
                .Currency = mSiteInfo.CurrencyCode
                .Country = mSiteInfo.CountryCode

                Dim i As Long = 0
                Dim catid As Long
                catid = rc.Fields("MainCategoryID").Value
                .PrimaryCategory = New CategoryType
                .PrimaryCategory.CategoryID = catid
                res.Cat1 = CStr(catid)
                i = 0
                ' A secondary category of 0 or less is left out, so res.Cat2 stays unset and the
                ' item goes into its main category only.
                catid = rc.Fields("SecondaryCategoryID").Value
                If catid > 0 Then
                    .SecondaryCategory = New CategoryType
                    .SecondaryCategory.CategoryID = catid
                    res.Cat2 = CStr(catid)
                End If
                .ListingDuration = getListingDurationFromDays(rc.Fields("Duration").Value.ToString)

                .StartPrice = New AmountType

                .StartPrice.currencyID = mSiteInfo.CurrencyCode
                .StartPrice.Value = rc.Fields("StartingPrice").Value

                ' Buy It Now and reserve prices are sent only when above zero; a stored 0 leaves
                ' BuyItNowPrice and ReservePrice unset on the new item.
                If rc.Fields("buyitnowPrice").Value > 0 Then
                    .BuyItNowPrice = New AmountType

                    .BuyItNowPrice.currencyID = mSiteInfo.CurrencyCode
                    .BuyItNowPrice.Value = rc.Fields("buyitnowPrice").Value
                End If
                If rc.Fields("ReservePrice").Value > 0 Then
                    .ReservePrice = New AmountType

                    .ReservePrice.currencyID = mSiteInfo.CurrencyCode
                    .ReservePrice.Value = rc.Fields("ReservePrice").Value
                End If

                .Quantity = rc.Fields("Quantity").Value

                .BestOfferEnabled = rc.Fields("EnableBestOffer").Value

                ' AutoPay is only ever switched on here; a false ImmediatePayment leaves the value
                ' the new ItemType starts with.
                If rc.Fields("ImmediatePayment").Value Then .AutoPay = True
                ' ShipDetails is declared without New and filled field by field with three
                ' domestic and three international services and their costs, the insurance choices
                ' and fees, and the calculated-shipping block; ctlShipping turns it into the
                ' service option collections further down.
                Dim ShipDetails As ctlShipping.ShippingDetailsType

                ShipDetails.Weight = rc.Fields("weight").Value

                ShipDetails.ShippingService1 = rc.Fields("ShippingService1").Value
                ShipDetails.ShippingService2 = rc.Fields("ShippingService2").Value
                ShipDetails.ShippingService3 = rc.Fields("ShippingService3").Value

                ShipDetails.ShippingServiceCost1 = rc.Fields("PostageCost1").Value
                ShipDetails.ShippingServiceCost2 = rc.Fields("PostageCost2").Value
                ShipDetails.ShippingServiceCost3 = rc.Fields("PostageCost3").Value

                ShipDetails.IntShippingService1 = rc.Fields("IntShippingService1").Value
                ShipDetails.IntShippingService2 = rc.Fields("IntShippingService2").Value
                ShipDetails.IntShippingService3 = rc.Fields("IntShippingService3").Value

                ShipDetails.IntShippingServiceCost1 = rc.Fields("IntShippingCost1").Value
                ShipDetails.IntShippingServiceCost2 = rc.Fields("IntShippingCost2").Value
                ShipDetails.IntShippingServiceCost3 = rc.Fields("IntShippingCost3").Value

                Dim _tmpins As String

                ' An empty insurance column leaves the option at its default; a non-empty one must
                ' be an InsuranceOptionCodeType member name, otherwise Enum.Parse throws and, with
                ' no Try around it, the exception leaves LoadItem.
                _tmpins = rc.Fields("InsuranceOption").Value
                If _tmpins <> "" Then ShipDetails.InsuranceOptions = System.Enum.Parse(GetType(InsuranceOptionCodeType), CStr(rc.Fields("InsuranceOption").Value))
                _tmpins = rc.Fields("IntInsuranceOption").Value
                If _tmpins <> "" Then ShipDetails.IntInsuranceOptions = System.Enum.Parse(GetType(InsuranceOptionCodeType), CStr(rc.Fields("IntInsuranceOption").Value))

                ShipDetails.ShippingInsuranceCost1 = rc.Fields("InsuranceFee").Value
                ShipDetails.IntShippingInsuranceCost1 = rc.Fields("IntInsuranceFee").Value
                ShipDetails.UsesCalcShipping = rc.Fields("ShipCalculator").Value
                ' rs1 is set up here and reused for the TemplateItems query further down, so each
                ' Open must be matched by its Close before the next Open.
                rs1.CursorType = ADODB.CursorTypeEnum.adOpenKeyset
                rs1.ActiveConnection = cnn

                ' The ShippingCalculator row is read only when the ShipCalculator flag is set;
                ' with the flag set but no row, CalcShipping keeps its default values and they are
                ' passed on unchanged.
                If rc.Fields("ShipCalculator").Value Then
                    rs1.Open("Select * from ShippingCalculator where (SavedItemId=" & PrevItemID.ToString & ")")

                    If rs1.EOF = False Then
                        ShipDetails.CalcShipping.OriginatingPostalCode = rs1.Fields("PostalCode").Value
                        ShipDetails.CalcShipping.PackageDepth = rs1.Fields("PackageDepth").Value
                        ShipDetails.CalcShipping.PackageLength = rs1.Fields("PackageLength").Value
                        ShipDetails.CalcShipping.PackageWidth = rs1.Fields("PackageWidth").Value
                        ShipDetails.CalcShipping.PackagingHandlingCosts = rs1.Fields("PackageHandlingCosts").Value
                        ShipDetails.CalcShipping.ShippingIrregular = rs1.Fields("ShippingIrregular").Value
                        ShipDetails.CalcShipping.ShippingPackage = rs1.Fields("ShippingPackage").Value
                        ShipDetails.CalcShipping.ShippingService = rs1.Fields("ShippingService").Value
                        ShipDetails.CalcShipping.WeightMajor = rs1.Fields("WeightMajor").Value
                        ShipDetails.CalcShipping.WeightMinor = rs1.Fields("WeightMinor").Value
                    End If
                    rs1.Close()

                End If


                ' The order matters: Context and Initialize come before FillValues, and the Get
                ' calls below are made only after FillValues has received ShipDetails.
                Dim TS As New ctlShipping
                TS.Context = Context
                TS.Initialize()
                TS.FillValues(ShipDetails)

                Dim tst As ctlShipping.ShippingUsedType


                ' GetShippingTypesUsed decides which of the domestic, international and calculated
                ' blocks fill the new ShippingDetails; more than one can apply in the same call.
                tst = TS.GetShippingTypesUsed
                itemd.ShippingDetails = New ShippingDetailsType
                If tst.Domestic Then
                    itemd.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
                    itemd.ShippingDetails.ShippingServiceOptions = TS.GetShippingServiceOptions
                    itemd.ShippingDetails.InsuranceOption = TS.GetInsuranceOptions
                    ' The insurance fee is copied only when insurance is Optional or Required; any
                    ' other option leaves InsuranceFee unset.
                    If itemd.ShippingDetails.InsuranceOption = InsuranceOptionCodeType.[Optional] Or itemd.ShippingDetails.InsuranceOption = InsuranceOptionCodeType.Required Then
                        itemd.ShippingDetails.InsuranceFee = TS.GetInsurance
                    End If
                End If
                If tst.International Then
                    itemd.ShippingDetails.InternationalShippingServiceOption = New InternationalShippingServiceOptionsTypeCollection
                    itemd.ShippingDetails.InternationalShippingServiceOption = TS.GetInternationalShippingServiceOptions
                End If

                ' Calculated shipping runs after the domestic block, so its ShippingServiceOptions
                ' replace any set there, and InsuranceOptionSpecified is cleared so the insurance
                ' option is not serialized with calculated rates.
                If tst.Calculated Then
                    Dim cls As ctlShipping.CalcShippingType = TS.GetCalcShippingOptions
                    itemd.ShippingDetails.InsuranceOptionSpecified = False
                    itemd.ShippingDetails.ShippingType = ShippingTypeCodeType.Calculated
                    itemd.ShippingDetails.CalculatedShippingRate = New CalculatedShippingRateType
                    itemd.ShippingDetails.CalculatedShippingRate.OriginatingPostalCode = cls.OriginatingPostalCode
                    itemd.ShippingDetails.CalculatedShippingRate.PackageDepth = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.PackageLength = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.PackageWidth = New MeasureType
                    ' Package sizes are always sent in inches, whatever values the calculator row
                    ' held.
                    itemd.ShippingDetails.CalculatedShippingRate.PackageDepth.unit = "in"
                    itemd.ShippingDetails.CalculatedShippingRate.PackageLength.unit = "in"
                    itemd.ShippingDetails.CalculatedShippingRate.PackageWidth.unit = "in"
                    itemd.ShippingDetails.CalculatedShippingRate.PackageDepth.Value = cls.PackageDepth
                    itemd.ShippingDetails.CalculatedShippingRate.PackageLength.Value = cls.PackageLength
                    itemd.ShippingDetails.CalculatedShippingRate.PackageWidth.Value = cls.PackageWidth
                    itemd.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts = New AmountType
                    itemd.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.Value = cls.PackagingHandlingCosts
                    itemd.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.currencyID = mSiteInfo.CurrencyCode
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingIrregular = cls.ShippingIrregular
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingIrregularSpecified = True
                    ' ShippingPackage must be the name of a ShippingPackageCodeType member; any
                    ' other text makes Enum.Parse throw out of LoadItem.
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingPackage = System.Enum.Parse(GetType(ShippingPackageCodeType), cls.ShippingPackage)
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingPackageSpecified = True

                    itemd.ShippingDetails.CalculatedShippingRate.WeightMajor = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMinor = New MeasureType
                    ' Weight is split into pounds and ounces: a 2 lb 5 oz parcel is sent as
                    ' WeightMajor 2 with unit lbs and WeightMinor 5 with unit oz.
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMajor.Value = cls.WeightMajor
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMinor.Value = cls.WeightMinor
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMajor.unit = "lbs"
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMinor.unit = "oz"

                    ' The empty collection made here is replaced at once by the one from
                    ' GetCalculatedShippingOptions, which is what ends up on the item.
                    itemd.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
                    Dim ssot As New ShippingServiceOptionsTypeCollection
                    ssot = TS.GetCalculatedShippingOptions


                    itemd.ShippingDetails.ShippingServiceOptions = ssot


                End If


                ' Ship-to locations start from an empty collection, are filled from the text
                ' stored in the ShipToLocations column, and the control's ReturnValuesAsCollection
                ' result becomes the item's list.
                Dim _ctlShipToLocations As ctlShipToLocations
                _ctlShipToLocations = New ctlShipToLocations
                _ctlShipToLocations.Context = Context
                _ctlShipToLocations.p_SiteId = Context.Site

                _ctlShipToLocations.Initialize()
                Dim shipto As StringCollection
                shipto = New StringCollection
                _ctlShipToLocations.FillInitialValues(shipto)
                _ctlShipToLocations.FillInitialValuesFromString(rc.Fields("ShipToLocations").Value)
                .ShipToLocations = New StringCollection

                .ShipToLocations = _ctlShipToLocations.ReturnValuesAsCollection

                ' Each true flag column adds one payment method; postalorder_bankersdraft maps to
                ' MOCC and CreditCards to CCAccepted, and with no flag set the collection stays
                ' empty.
                .PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
                If rc.Fields("paypal").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.PayPal)
                If rc.Fields("PersonalCheque").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.PersonalCheck)
                If rc.Fields("postalorder_bankersdraft").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.MOCC)
                If rc.Fields("OtherSeeDescription").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.Other)
                If rc.Fields("CreditCards").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.CCAccepted)
                If rc.Fields("Escrow").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.Escrow)

                ' The PayPal address is set only when the column holds a value, so a NULL leaves
                ' PayPalEmailAddress unset.
                If Not (rc.Fields("PaypalEmailAddress").Value Is DBNull.Value) Then .PayPalEmailAddress = rc.Fields("Paypalemailaddress").Value

                .Location = rc.Fields("Location").Value

                ' Enhancements are gathered into one collection from the Bold, Highlight,
                ' FeaturedPlus and HomePageFeatured flags and assigned once at the end of the With
                ' block.
                Dim _the_Enhancements As New ListingEnhancementsCodeTypeCollection
                If rc.Fields("Bold").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.BoldTitle)
                End If

                If rc.Fields("Highlight").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.Highlight)
                End If

                ' The main-picture upload below adds its URL to this PictureDetails and keeps its
                ' gallery type and the gallery URL set further down.
                itemd.PictureDetails = New PictureDetailsType
                ' When both GalleryFeatured and GalleryOption are true, the second assignment wins
                ' and the type is Gallery; with neither, GalleryType is left at its default.
                If rc.Fields("GalleryFeatured").Value Or rc.Fields("GalleryOption").Value Then

                    If rc.Fields("GalleryFeatured").Value Then itemd.PictureDetails.GalleryType = GalleryTypeCodeType.Featured
                    If rc.Fields("GalleryOption").Value Then itemd.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                End If

                If rc.Fields("FeaturedPlus").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.Featured)
                End If
                If rc.Fields("HomePageFeatured").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.HomePageFeatured)
                End If

                .ListingEnhancement = New ListingEnhancementsCodeTypeCollection
                .ListingEnhancement = _the_Enhancements

            End With

            ' The AdditionalInformation column goes into the AuctionDescription variable and the
            ' AuctionDescription column into MultiMainDesc; both, with payment instructions and
            ' returns policy, become template fields, and each is an empty string when NULL.
            AuctionDescription = IIf(rc.Fields("AdditionalInformation").Value Is DBNull.Value, "", rc.Fields("AdditionalInformation").Value)

            MultiMainDesc = IIf(rc.Fields("AuctionDescription").Value Is DBNull.Value, "", rc.Fields("AuctionDescription").Value)

            ' MainDesc starts as MultiMainDesc; for type 2 with TemplateItems rows it is replaced
            ' by the first row's ItemDescription.
            MainDesc = MultiMainDesc

            PaymentInstructions = IIf(rc.Fields("PaymentInstructions").Value Is DBNull.Value, "", rc.Fields("PaymentInstructions").Value)
            ReturnsPolicy = IIf(rc.Fields("ReturnsPolicy").Value Is DBNull.Value, "", rc.Fields("ReturnsPolicy").Value)


            itemd.PrivateListing = rc.Fields("PrivateListing").Value

            ' For type 0 this text is the whole description. For types 1 and 2 with no
            ' TemplateItems rows it is set as the description too, but the template builders later
            ' overwrite it.
            ds = rc.Fields("ItemDescription").Value
            If PrevtemplateType = 0 Then
                itemd.Description = ds
            Else

                rs1.ActiveConnection = cnn
                rs1.CursorType = ADODB.CursorTypeEnum.adOpenKeyset


                Dim i As Integer
                Dim _da As String = ""


                ' Each TemplateItems row holds one picture, and for type 1 also a title and
                ' description for one listed item.
                rs1.Open("Select * from TemplateItems where SavedItemId=" & PrevItemID.ToString)

                ' With no rows, both arrays still get sizes so the UBound and GetUpperBound calls
                ' below work: TemplateItems with UBound 0 skips the type 1 processing loop, and
                ' MultiPic gets its usual 24 empty slots.
                If rs1.EOF Then
                    itemd.Description = rc.Fields("ItemDescription").Value
                    ReDim TemplateItems(0)
                    ReDim MultiPic(23)
                Else
                    ' Type 1 builds one TemplateItems entry per row, each with a 96-pixel
                    ' thumbnail of its local picture.
                    If PrevtemplateType = 1 Then 'Multiple ITEMS
                        _da = rc.Fields("ItemDescription").Value
                        MainDesc = MultiMainDesc
                        ReDim TemplateItems(0)
                        i = 0
                        Dim pic As System.Drawing.Bitmap
                        Dim bmp As System.Drawing.Image
                        While Not rs1.EOF
                            Try

                                ' Growing to i + 1 before filling index i keeps one empty slot at
                                ' the end: after three rows UBound is 3, entries 0 to 2 are filled
                                ' and slot 3 is the spare, which is why the later loops stop at
                                ' UBound - 1.
                                ReDim Preserve TemplateItems(i + 1)
                                TemplateItems(i).Description = rs1.Fields("ItemDescription").Value
                                TemplateItems(i).Title = rs1.Fields("ItemTitle").Value
                                TemplateItems(i).PicImageFilename = rs1.Fields("LocalItemPicture").Value

                                ' UploadedFilename starts empty; it is read later for GalleryURL
                                ' and for the UploadFiles rows.
                                TemplateItems(i).UploadedFilename = ""


                                Dim lt As New LoadThumbsAndRotate
                                ' The thumbnail size depends on orientation: an 800 x 600 picture
                                ' is passed as width 96 and height 0, while 600 x 800 or a square
                                ' 500 x 500 is passed as width 0 and height 96. LastOrientation is
                                ' passed along as it is.
                                pic = lt.LoadBigImage(rs1.Fields("LocalItemPicture").Value)

                                If pic.Width > pic.Height Then
                                    bmp = lt.LoadImageAndRotate(pic, 96, 0, LastOrientation)
                                Else
                                    bmp = lt.LoadImageAndRotate(pic, 0, 96, LastOrientation)
                                End If

                                ' The thumbnail is cloned before bmp and pic are disposed, so the
                                ' stored image stays usable after the loader's bitmaps are
                                ' released.
                                TemplateItems(i).picimage = bmp.Clone
                                bmp.Dispose()
                                pic.Dispose()
                                TemplateItems(i).ImageRotated = rs1.Fields("Rotate").Value
                                TemplateItems(i).GalleryImage = rs1.Fields("IsGalleryItem").Value
                            Catch ex As Exception
                                MsgBox2.MsgBox3("Image problem on load previous item : " + ex.Message, MsgBox2.MsgType.ProgramError)
                            End Try
                            i += 1

                            rs1.MoveNext()
                        End While

                    Else

                        ' Any other type with rows takes the multi-picture path; the first row's
                        ' ItemDescription becomes the main text, and later rows only supply
                        ' pictures.
                        MainDesc = rs1.Fields("ItemDescription").Value

                        Dim pic As System.Drawing.Bitmap

                        ' 24 slots, indices 0 to 23; the processing and UploadFiles loops stop at
                        ' index 22, so at most 23 pictures are processed or recorded.
                        ReDim MultiPic(23)
                        i = 0


                        While Not rs1.EOF
                            ' Filename and Rotate are written into slot i before the picture is
                            ' loaded; if LoadBigImage returns Nothing, i does not advance and the
                            ' next row overwrites this slot, so loadable pictures take slots in
                            ' row order.
                            MultiPic(i).LocalFilename = ""
                            MultiPic(i).RemoteFilename = ""
                            MultiPic(i).Filename = rs1.Fields("LocalItemPicture").Value
                            MultiPic(i).Rotate = rs1.Fields("Rotate").Value
                            Dim lt As New LoadThumbsAndRotate
                            pic = lt.LoadBigImage(rs1.Fields("LocalItemPicture").Value)
                            If pic Is Nothing = False Then
                                Dim bmp As System.Drawing.Image

                                If pic.Width > pic.Height Then
                                    bmp = lt.LoadImageAndRotate(pic, 96, 0, LastOrientation)
                                Else
                                    bmp = lt.LoadImageAndRotate(pic, 0, 96, LastOrientation)
                                End If

                                MultiPic(i).PicImage = bmp.Clone
                                bmp.Dispose()
                                pic.Dispose()
                                ' A stored Rotate above 0 turns the thumbnail with
                                ' RotateImage.DoRotate, and the clone handed to it is disposed
                                ' afterwards.
                                If MultiPic(i).Rotate > 0 Then
                                    Dim rot As New RotateImage
                                    Dim lpic As System.Drawing.Image
                                    lpic = CType(MultiPic(i).PicImage.Clone, System.Drawing.Image)
                                    MultiPic(i).PicImage = rot.DoRotate(lpic, MultiPic(i).Rotate)
                                    lpic.Dispose()
                                End If
                                i += 1

                            End If
                            rs1.MoveNext()
                        End While

                    End If
                End If


                rs1.Close()

                Dim GalleryPic(8) As String

                If rc.Fields("GalleryPictureFilename").Value <> "" Then

                    GalleryPic(0) = rc.Fields("GalleryPictureFilename").Value

                End If

                ' The returns policy and maximum dispatch time come from cReturnsPolicy, not from
                ' the row, and are set only on this non-zero template path, so a type 0 item is
                ' listed without them.
                Dim pol As New cReturnsPolicy
                Dim polValues As ReturnPolicyType
                polValues = pol.GetMyPolicy
                itemd.ReturnPolicy = polValues
                itemd.DispatchTimeMax = pol.getMaxShippingTime

            End If
            ' cTemplates is needed only for types 1 and 2, where it turns the template text and
            ' the collected items or pictures into the description.
            Dim _ctemplate As New cTemplates

            ' Before the description is built, each picture goes through ProcessFileToEbay, whose
            ' result is the local file later used for the UploadFiles rows and the main-picture
            ' upload. Type 2 slots with no Filename get an empty LocalFilename, which the
            ' UploadFiles loop then skips, and DoEvents lets the window process messages between
            ' files.
            If PrevtemplateType = 2 Then
                If MultiPic.GetUpperBound(0) > 0 Then
                    Dim pf As New ProcessFiles
                    Dim i As Integer
                    For i = 0 To MultiPic.GetUpperBound(0) - 1
                        If MultiPic(i).Filename Is Nothing = False Then
                            MultiPic(i).LocalFilename = pf.ProcessFileToEbay(MultiPic(i).Filename)
                            My.Application.DoEvents()
                        Else
                            MultiPic(i).LocalFilename = ""
                        End If
                    Next
                End If

            ElseIf PrevtemplateType = 1 Then
                ' For type 1 the same processing covers entries 0 to UBound - 1 and leaves out the
                ' spare slot; UBound 0 means there were no rows and nothing is processed.
                If UBound(TemplateItems) > 0 Then
                    Dim i As Integer
                    Dim pf As New ProcessFiles
                    For i = 0 To TemplateItems.GetUpperBound(0) - 1
                        If TemplateItems(i).PicImageFilename Is Nothing = False Then
                            TemplateItems(i).LocalFilename = pf.ProcessFileToEbay(TemplateItems(i).PicImageFilename)
                        End If
                    Next

                End If


            End If

            ' ListItemTemplate gathers the text parts for cTemplates; only type 2 sets MainText,
            ' the two types differ in ListingType, and for type 0 it stays unused.
            If PrevtemplateType = 2 Then
                ListItemTemplate.AuctionDescription = MultiMainDesc
                ListItemTemplate.AuctionTitle = AuctionTitle
                ListItemTemplate.AdditionalInformation = AuctionDescription
                ListItemTemplate.PaymentDetails = PaymentInstructions
                ListItemTemplate.ReturnsPolicy = ReturnsPolicy
                ListItemTemplate.ListingType = cTemplates.TemplateListingType.MultiplePics
                ListItemTemplate.MainText = MainDesc

            ElseIf PrevtemplateType = 1 Then
                ListItemTemplate.AuctionDescription = MultiMainDesc
                ListItemTemplate.AuctionTitle = AuctionTitle
                ListItemTemplate.AdditionalInformation = AuctionDescription
                ListItemTemplate.PaymentDetails = PaymentInstructions
                ListItemTemplate.ReturnsPolicy = ReturnsPolicy
                ListItemTemplate.ListingType = cTemplates.TemplateListingType.MultipleItems
            End If

            ' cDatabase writes one UploadFiles row per picture: UpdateInit starts a fresh field
            ' list, each UpdateAdd adds a column value and CreateWrite inserts the row, so each
            ' picture needs its own UpdateInit first.
            Dim ldb As New cDatabase

            If PrevtemplateType = 1 Then
                Dim _template As String
                ' The template text comes from the Template column of the still-open rc, which is
                ' why rc is closed only after these branches.
                _template = rc.Fields("Template").Value
                itemd.Description = _ctemplate.AddTemplateItemMultiItems(ListItemTemplate, TemplateItems, _template, False, True)
                Dim c As Integer
                ' GalleryURL takes the UploadedFilename of the last entry flagged as the gallery
                ' image, as it stands after AddTemplateItemMultiItems; if none is flagged it stays
                ' unset, and the spare slot's flag is False, so it never matches.
                For c = 0 To UBound(TemplateItems)
                    If TemplateItems(c).GalleryImage Then
                        itemd.PictureDetails.GalleryURL = TemplateItems(c).UploadedFilename
                    End If
                Next
                ' One UploadFiles row and one res.Pictures entry are made per real item, each row
                ' with SentToServer False, Scaling 0 and ItemType 0; res.Pictures grows on each
                ' pass, so for three items it ends with indices 0 to 2.
                For c = 0 To UBound(TemplateItems) - 1

                    ldb.UpdateInit()
                    ldb.UpdateAdd("UserId", CurrentUserID)
                    ldb.UpdateAdd("SavedItemId", PrevItemID)
                    ldb.UpdateAdd("ItemType", 0)
                    ldb.UpdateAdd("Rotate", TemplateItems(c).ImageRotated)
                    ldb.UpdateAdd("Scaling", 0)
                    ldb.UpdateAdd("SentToServer", False)
                    ldb.UpdateAdd("LocalItemPicture", TemplateItems(c).PicImageFilename)
                    ldb.UpdateAdd("RemoteItemPicture", TemplateItems(c).UploadedFilename)
                    ldb.CreateWrite("UploadFiles", "")
                    ReDim Preserve res.Pictures(c)
                    res.Pictures(c) = TemplateItems(c).UploadedFilename
                Next

            ElseIf PrevtemplateType = 2 Then
                Dim _template As String
                _template = rc.Fields("Template").Value
                itemd.Description = _ctemplate.AddTemplateItemMultiPics(ListItemTemplate, MultiPic, _template, False, True)
                ' GalleryURL takes the RemoteFilename of slot 0 as it stands after
                ' AddTemplateItemMultiPics.
                itemd.PictureDetails.GalleryURL = MultiPic(0).RemoteFilename
                Dim c As Integer
                ' Only slots with a processed local file get a row, and res.Pictures uses the slot
                ' index, so its length follows the highest recorded slot.
                For c = 0 To UBound(MultiPic) - 1

                    If MultiPic(c).LocalFilename <> "" Then
                        ldb.UpdateInit()
                        ldb.UpdateAdd("UserId", CurrentUserID)
                        ldb.UpdateAdd("SavedItemId", PrevItemID)
                        ldb.UpdateAdd("ItemType", 0)
                        ldb.UpdateAdd("Rotate", MultiPic(c).Rotate)
                        ldb.UpdateAdd("Scaling", 0)
                        ldb.UpdateAdd("SentToServer", False)
                        ldb.UpdateAdd("LocalItemPicture", MultiPic(c).LocalFilename)
                        ldb.UpdateAdd("RemoteItemPicture", MultiPic(c).RemoteFilename)
                        ldb.CreateWrite("UploadFiles", "")
                        ReDim Preserve res.Pictures(c)
                        res.Pictures(c) = MultiPic(c).RemoteFilename
                    End If
                Next
            End If

        End If
        ' rc is closed only here, after the last field read.
        rc.Close()




        ' The description is finished the same way for every type: the tracker text from
        ' cTemplates or the footer goes where the closing body tag was, or is appended, and then
        ' the user name placeholder is filled in.
        Dim _de As String
        _de = itemd.Description
        _ds = itemd.Description

        ' The upper-case tag is looked for first. With the tracker on, 'abc</BODY>' becomes 'abc'
        ' plus the tracker, a line feed and '</body>'; with it off, the tag is replaced by the
        ' footer and no closing tag is added back.
        If InStr(_de, "</BODY>") > 0 Then

            If TrackerEnabled Then
                _de = Replace$(_de, "</BODY>", cTemplates.GetDalriRaTracker) + vbLf + "</body>"
            Else
                _de = Replace$(_de, "</BODY>", DalriRaFooter)
            End If

        ElseIf InStr(_de, "</body>") > 0 Then
            ' The lower-case tag gets the same handling, but only when no upper-case tag is
            ' present.
            If TrackerEnabled Then
                _de = Replace$(_de, "</body>", cTemplates.GetDalriRaTracker) + vbLf + "</body>"
            Else
                _de = Replace$(_de, "</body>", DalriRaFooter)
            End If

        Else
            ' With no closing tag at all, the tracker plus a line feed, or the footer, is appended
            ' at the end.
            If TrackerEnabled Then
                _de = _de + cTemplates.GetDalriRaTracker + vbLf
            Else
                _de += DalriRaFooter
            End If


            ' The description had no upper-case closing tag before the append, so any tag removed
            ' here comes from the appended text.
            _de = Replace$(_de, "</BODY>", "")
        End If

        ' Every {USER_NAME} placeholder is replaced with CurrentUserName.
        If InStr(_de, "{USER_NAME}") > 0 Then
            _de = Replace$(_de, "{USER_NAME}", CurrentUserName)
        End If

        itemd.Description = _de

        ' The function leaves here without uploading a picture or calling AddItem when the
        ' description contains that image address or is empty.
        If InStr(_de, "http://www.dalrira.com/images/boxes.png") > 0 Or _de = "" Then
            Exit Function
        End If
        ' The call object takes Context; it is used only after the main picture has been prepared.
        Dim ai As AddItemCall
        ai = New AddItemCall(Context)

        Dim rotation As Integer = 0
        Dim picfile As String = ""

        ' The main picture for type 1 is the entry GetCheckedGalleryItem picks and for type 2
        ' always slot 0; type 0 leaves picfile empty, so nothing is uploaded.
        If PrevtemplateType = 1 Then
            Dim gi As Integer

            gi = GetCheckedGalleryItem(TemplateItems)
            picfile = TemplateItems(gi).LocalFilename
            rotation = TemplateItems(gi).ImageRotated
        ElseIf PrevtemplateType = 2 Then
            picfile = MultiPic(0).LocalFilename
            rotation = MultiPic(0).Rotate
        End If

        ' A stored rotation makes a turned copy of the processed file. Cloning the bitmap loaded
        ' with FromFile and disposing it releases the file, since GDI+ keeps a loaded file open
        ' while its bitmap lives.
        If rotation > 0 Then
            Dim bm As System.Drawing.Bitmap
            bm = System.Drawing.Bitmap.FromFile(picfile)
            Dim rotimage As New RotateImage
            Dim _img As System.Drawing.Image

            _img = bm.Clone
            bm.Dispose()
            bm = CType(rotimage.DoRotate(_img, rotation), Bitmap)
            _img = bm.Clone
            bm.Dispose()


            ' The turned copy is saved under a new name, so 'a_resized.jpg' becomes
            ' 'a_resizedRotated.jpg', and that new file is the one uploaded.
            picfile = Replace$(picfile, "_resized", "_resizedRotated")

            ' Errors from deleting an old rotated copy are ignored. A failed save stops the call,
            ' and the error is returned in ErrorString without listing.
            If System.IO.File.Exists(picfile) Then
                Try
                    Kill(picfile)
                Catch ex As Exception

                End Try
            End If
            Try


                ' The turned copy is always written as JPEG, whatever the format of the processed
                ' file.
                _img.Save(picfile, System.Drawing.Imaging.ImageFormat.Jpeg)
            Catch ex As Exception
                _img.Dispose()
                cLog.logScheduled("Failed to list item for reason : " + ex.Message)
                res.ErrorString = ex.Message
                Return res
            End Try
            _img.Dispose()
        End If

        ' An empty picfile means no main picture, and the item goes out with only the gallery
        ' settings made earlier. Otherwise SendFile uploads the file, and the address it returns
        ' becomes the single PictureURL, with PhotoDisplay set to None.
        If picfile <> "" Then


            cEPSPictures.Context = Context
            Dim picrem As String

            picrem = cEPSPictures.SendFile(picfile)

            If itemd.PictureDetails Is Nothing Then itemd.PictureDetails = New PictureDetailsType
            itemd.PictureDetails.PictureURL = New StringCollection
            itemd.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
            itemd.PictureDetails.PictureURL.Add(picrem)

        End If


        Dim FeeCol As FeeTypeCollection


        ' The whole service call sits in one Try. On success res.Fee takes the fee named
        ' ListingFee, left unset if no fee has that name, and FeeCollection takes all fees. Any
        ' exception is logged and returned in ErrorString, while the Title, Cat1, Cat2 and
        ' Pictures filled earlier stay in res.
        Try
            FeeCol = ai.AddItem(itemd)
            For Each fe As FeeType In FeeCol
                If fe.Name = "ListingFee" Then
                    res.Fee = fe.Fee.Value

                End If


            Next
            res.FeeCollection = FeeCol
            res.ItemID = itemd.ItemID


        Catch ex As Exception
            cLog.logScheduled("Failed to list item for reason : " + ex.Message)
            res.ErrorString = ex.Message

        End Try
        Return res

    End Function

    ''' <summary>
    ''' Runs the same steps as LoadItem for the saved item PrevItemID and returns the same
    ''' AddItemOut fields. It differs in not reading the calculated-shipping service and in
    ''' replacing PictureDetails when a main picture is uploaded.
    ''' </summary>
    Public Function TransferItem(ByVal PrevItemID As Long) As AddVerifyItem.AddItemOut

        Dim res As New AddVerifyItem.AddItemOut
        Dim rc As ADODB.Recordset
        Dim TemplateItems() As cTemplates.DescItemsType
        Dim MultiPic() As cAddItem.MultiPicsType


        Dim sql As String = "Select * from listeditems where (SavedItemId=" & PrevItemID.ToString & ")"
        rc = New ADODB.Recordset
        rc.ActiveConnection = cnn
        rc.Open(sql)

        Dim ds As String
        Dim ListItemTemplate As cTemplates.TemplateItemType
        Dim PrevtemplateType As Integer

        Dim rs1 As New ADODB.Recordset
        Dim MultiMainDesc As String
        Dim AuctionDescription As String = ""
        Dim PaymentInstructions, ReturnsPolicy, MainDesc As String
        AuctionDescription = ""
        PaymentInstructions = ""
        ReturnsPolicy = ""
        MainDesc = ""
        Dim AuctionTitle As String = ""
        Dim _ds As String

        ' At EOF the call stops here and returns res with ErrorString set, without listing.
        If rc.EOF Then
            rc.Close()
            res.ErrorString = "Saved item " & PrevItemID.ToString & " not found"
            Return res
        End If
        If rc.EOF = False Then
            itemd = New ItemType

            With itemd
                ' Take TemplateType 2 with five loadable TemplateItems rows: MultiPic slots 0 to 4
                ' are filled, processed and written to UploadFiles, slot 0 supplies GalleryURL and
                ' the main picture, and res.Pictures ends with five entries.
                PrevtemplateType = rc.Fields("TemplateType").Value
                If rc.Fields("TemplateItem").Value Then
                    LastTemplate.TemplateId = IIf(rc.Fields("TemplateId").Value Is DBNull.Value, -1, rc.Fields("TemplateId").Value)
                    LastTemplate.TemplateString = IIf(rc.Fields("Template").Value Is DBNull.Value, "", rc.Fields("Template").Value)
                    LastTemplate.TemplateCategoryId = IIf(rc.Fields("TemplateCategoryId").Value Is DBNull.Value, -1, rc.Fields("TemplateCategoryId").Value)
                End If
                .Title = rc.Fields("ItemTitle").Value
                res.Title = itemd.Title
                AuctionTitle = .Title
                .SubTitle = rc.Fields("SubTitle").Value

                Try
                    .ListingType = System.Enum.Parse(GetType(ListingTypeCodeType), rc.Fields("ListingType").Value.ToString)
                Catch ex As Exception

                End Try

                .Currency = mSiteInfo.CurrencyCode
                .Country = mSiteInfo.CountryCode

                Dim i As Long = 0
                Dim catid As Long
                catid = rc.Fields("MainCategoryID").Value
                .PrimaryCategory = New CategoryType
                .PrimaryCategory.CategoryID = catid
                res.Cat1 = CStr(catid)
                i = 0
                catid = rc.Fields("SecondaryCategoryID").Value
                If catid > 0 Then
                    .SecondaryCategory = New CategoryType
                    .SecondaryCategory.CategoryID = catid
                    res.Cat2 = CStr(catid)
                End If
                .ListingDuration = getListingDurationFromDays(rc.Fields("Duration").Value.ToString)

                .StartPrice = New AmountType

                .StartPrice.currencyID = mSiteInfo.CurrencyCode
                .StartPrice.Value = rc.Fields("StartingPrice").Value

                If rc.Fields("buyitnowPrice").Value > 0 Then
                    .BuyItNowPrice = New AmountType

                    .BuyItNowPrice.currencyID = mSiteInfo.CurrencyCode
                    .BuyItNowPrice.Value = rc.Fields("buyitnowPrice").Value
                End If
                If rc.Fields("ReservePrice").Value > 0 Then
                    .ReservePrice = New AmountType

                    .ReservePrice.currencyID = mSiteInfo.CurrencyCode
                    .ReservePrice.Value = rc.Fields("ReservePrice").Value
                End If

                .Quantity = rc.Fields("Quantity").Value

                .BestOfferEnabled = rc.Fields("EnableBestOffer").Value

                If rc.Fields("ImmediatePayment").Value Then .AutoPay = True
                Dim ShipDetails As ctlShipping.ShippingDetailsType

                ShipDetails.Weight = rc.Fields("weight").Value

                ShipDetails.ShippingService1 = rc.Fields("ShippingService1").Value
                ShipDetails.ShippingService2 = rc.Fields("ShippingService2").Value
                ShipDetails.ShippingService3 = rc.Fields("ShippingService3").Value

                ShipDetails.ShippingServiceCost1 = rc.Fields("PostageCost1").Value
                ShipDetails.ShippingServiceCost2 = rc.Fields("PostageCost2").Value
                ShipDetails.ShippingServiceCost3 = rc.Fields("PostageCost3").Value

                ShipDetails.IntShippingService1 = rc.Fields("IntShippingService1").Value
                ShipDetails.IntShippingService2 = rc.Fields("IntShippingService2").Value
                ShipDetails.IntShippingService3 = rc.Fields("IntShippingService3").Value

                ShipDetails.IntShippingServiceCost1 = rc.Fields("IntShippingCost1").Value
                ShipDetails.IntShippingServiceCost2 = rc.Fields("IntShippingCost2").Value
                ShipDetails.IntShippingServiceCost3 = rc.Fields("IntShippingCost3").Value

                Dim _tmpins As String

                _tmpins = rc.Fields("InsuranceOption").Value
                If _tmpins <> "" Then ShipDetails.InsuranceOptions = System.Enum.Parse(GetType(InsuranceOptionCodeType), CStr(rc.Fields("InsuranceOption").Value))
                _tmpins = rc.Fields("IntInsuranceOption").Value
                If _tmpins <> "" Then ShipDetails.IntInsuranceOptions = System.Enum.Parse(GetType(InsuranceOptionCodeType), CStr(rc.Fields("IntInsuranceOption").Value))

                ShipDetails.ShippingInsuranceCost1 = rc.Fields("InsuranceFee").Value
                ShipDetails.IntShippingInsuranceCost1 = rc.Fields("IntInsuranceFee").Value
                ' ShipCalculator both marks ShipDetails as using calculated shipping and decides
                ' whether the ShippingCalculator row is read.
                ShipDetails.UsesCalcShipping = rc.Fields("ShipCalculator").Value
                rs1.CursorType = ADODB.CursorTypeEnum.adOpenKeyset
                rs1.ActiveConnection = cnn

                If rc.Fields("ShipCalculator").Value Then
                    rs1.Open("Select * from ShippingCalculator where (SavedItemId=" & PrevItemID.ToString & ")")

                    If rs1.EOF = False Then
                        ShipDetails.CalcShipping.OriginatingPostalCode = rs1.Fields("PostalCode").Value
                        ShipDetails.CalcShipping.PackageDepth = rs1.Fields("PackageDepth").Value
                        ShipDetails.CalcShipping.PackageLength = rs1.Fields("PackageLength").Value
                        ShipDetails.CalcShipping.PackageWidth = rs1.Fields("PackageWidth").Value
                        ShipDetails.CalcShipping.PackagingHandlingCosts = rs1.Fields("PackageHandlingCosts").Value
                        ShipDetails.CalcShipping.ShippingIrregular = rs1.Fields("ShippingIrregular").Value
                        ' Unlike LoadItem, the ShippingService column of the calculator row is not
                        ' copied here, so CalcShipping.ShippingService keeps its default when
                        ' ShipDetails reaches ctlShipping.
                        ShipDetails.CalcShipping.ShippingPackage = rs1.Fields("ShippingPackage").Value
                        ShipDetails.CalcShipping.WeightMajor = rs1.Fields("WeightMajor").Value
                        ShipDetails.CalcShipping.WeightMinor = rs1.Fields("WeightMinor").Value
                    End If
                    rs1.Close()

                End If


                Dim TS As New ctlShipping
                TS.Context = Context
                TS.Initialize()
                TS.FillValues(ShipDetails)

                Dim tst As ctlShipping.ShippingUsedType


                tst = TS.GetShippingTypesUsed
                itemd.ShippingDetails = New ShippingDetailsType
                If tst.Domestic Then
                    itemd.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
                    itemd.ShippingDetails.ShippingServiceOptions = TS.GetShippingServiceOptions
                    itemd.ShippingDetails.InsuranceOption = TS.GetInsuranceOptions
                    If itemd.ShippingDetails.InsuranceOption = InsuranceOptionCodeType.[Optional] Or itemd.ShippingDetails.InsuranceOption = InsuranceOptionCodeType.Required Then
                        itemd.ShippingDetails.InsuranceFee = TS.GetInsurance
                    End If
                End If
                If tst.International Then
                    itemd.ShippingDetails.InternationalShippingServiceOption = New InternationalShippingServiceOptionsTypeCollection
                    itemd.ShippingDetails.InternationalShippingServiceOption = TS.GetInternationalShippingServiceOptions
                End If

                ' Calculated options replace the domestic ones here as in LoadItem; a
                ' ShippingPackage text that names no ShippingPackageCodeType member throws out of
                ' TransferItem.
                If tst.Calculated Then
                    Dim cls As ctlShipping.CalcShippingType = TS.GetCalcShippingOptions
                    itemd.ShippingDetails.InsuranceOptionSpecified = False
                    itemd.ShippingDetails.ShippingType = ShippingTypeCodeType.Calculated
                    itemd.ShippingDetails.CalculatedShippingRate = New CalculatedShippingRateType
                    itemd.ShippingDetails.CalculatedShippingRate.OriginatingPostalCode = cls.OriginatingPostalCode
                    itemd.ShippingDetails.CalculatedShippingRate.PackageDepth = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.PackageLength = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.PackageWidth = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.PackageDepth.unit = "in"
                    itemd.ShippingDetails.CalculatedShippingRate.PackageLength.unit = "in"
                    itemd.ShippingDetails.CalculatedShippingRate.PackageWidth.unit = "in"
                    itemd.ShippingDetails.CalculatedShippingRate.PackageDepth.Value = cls.PackageDepth
                    itemd.ShippingDetails.CalculatedShippingRate.PackageLength.Value = cls.PackageLength
                    itemd.ShippingDetails.CalculatedShippingRate.PackageWidth.Value = cls.PackageWidth
                    itemd.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts = New AmountType
                    itemd.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.Value = cls.PackagingHandlingCosts
                    itemd.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.currencyID = mSiteInfo.CurrencyCode
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingIrregular = cls.ShippingIrregular
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingIrregularSpecified = True
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingPackage = System.Enum.Parse(GetType(ShippingPackageCodeType), cls.ShippingPackage)
                    itemd.ShippingDetails.CalculatedShippingRate.ShippingPackageSpecified = True

                    itemd.ShippingDetails.CalculatedShippingRate.WeightMajor = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMinor = New MeasureType
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMajor.Value = cls.WeightMajor
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMinor.Value = cls.WeightMinor
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMajor.unit = "lbs"
                    itemd.ShippingDetails.CalculatedShippingRate.WeightMinor.unit = "oz"

                    itemd.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
                    Dim ssot As New ShippingServiceOptionsTypeCollection
                    ssot = TS.GetCalculatedShippingOptions


                    itemd.ShippingDetails.ShippingServiceOptions = ssot


                End If


                Dim _ctlShipToLocations As ctlShipToLocations
                _ctlShipToLocations = New ctlShipToLocations
                _ctlShipToLocations.Context = Context
                _ctlShipToLocations.p_SiteId = Context.Site

                _ctlShipToLocations.Initialize()
                Dim shipto As StringCollection
                shipto = New StringCollection
                _ctlShipToLocations.FillInitialValues(shipto)
                _ctlShipToLocations.FillInitialValuesFromString(rc.Fields("ShipToLocations").Value)
                .ShipToLocations = New StringCollection

                .ShipToLocations = _ctlShipToLocations.ReturnValuesAsCollection

                .PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
                If rc.Fields("paypal").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.PayPal)
                If rc.Fields("PersonalCheque").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.PersonalCheck)
                If rc.Fields("postalorder_bankersdraft").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.MOCC)
                If rc.Fields("OtherSeeDescription").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.Other)
                If rc.Fields("CreditCards").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.CCAccepted)
                If rc.Fields("Escrow").Value Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.Escrow)

                If Not (rc.Fields("PaypalEmailAddress").Value Is DBNull.Value) Then .PayPalEmailAddress = rc.Fields("Paypalemailaddress").Value

                .Location = rc.Fields("Location").Value

                Dim _the_Enhancements As New ListingEnhancementsCodeTypeCollection
                If rc.Fields("Bold").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.BoldTitle)
                End If

                If rc.Fields("Highlight").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.Highlight)
                End If

                ' This PictureDetails, with its gallery type and the GalleryURL set later, is
                ' replaced when a main picture is uploaded near the end of TransferItem.
                itemd.PictureDetails = New PictureDetailsType
                If rc.Fields("GalleryFeatured").Value Or rc.Fields("GalleryOption").Value Then

                    If rc.Fields("GalleryFeatured").Value Then itemd.PictureDetails.GalleryType = GalleryTypeCodeType.Featured
                    If rc.Fields("GalleryOption").Value Then itemd.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                End If

                If rc.Fields("FeaturedPlus").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.Featured)
                End If
                If rc.Fields("HomePageFeatured").Value Then
                    _the_Enhancements.Add(ListingEnhancementsCodeType.HomePageFeatured)
                End If

                .ListingEnhancement = New ListingEnhancementsCodeTypeCollection
                .ListingEnhancement = _the_Enhancements

            End With

            AuctionDescription = IIf(rc.Fields("AdditionalInformation").Value Is DBNull.Value, "", rc.Fields("AdditionalInformation").Value)

            MultiMainDesc = IIf(rc.Fields("AuctionDescription").Value Is DBNull.Value, "", rc.Fields("AuctionDescription").Value)

            MainDesc = MultiMainDesc

            PaymentInstructions = IIf(rc.Fields("PaymentInstructions").Value Is DBNull.Value, "", rc.Fields("PaymentInstructions").Value)
            ReturnsPolicy = IIf(rc.Fields("ReturnsPolicy").Value Is DBNull.Value, "", rc.Fields("ReturnsPolicy").Value)


            itemd.PrivateListing = rc.Fields("PrivateListing").Value

            ds = rc.Fields("ItemDescription").Value
            ' Type 0 items keep ItemDescription as it is and get no returns policy or dispatch
            ' time, the same as in LoadItem.
            If PrevtemplateType = 0 Then
                itemd.Description = ds
            Else

                rs1.ActiveConnection = cnn
                rs1.CursorType = ADODB.CursorTypeEnum.adOpenKeyset


                Dim i As Integer
                Dim _da As String = ""


                rs1.Open("Select * from TemplateItems where SavedItemId=" & PrevItemID.ToString)

                If rs1.EOF Then
                    itemd.Description = rc.Fields("ItemDescription").Value
                    ReDim TemplateItems(0)
                    ReDim MultiPic(23)
                Else
                    If PrevtemplateType = 1 Then 'Multiple ITEMS
                        _da = rc.Fields("ItemDescription").Value
                        MainDesc = MultiMainDesc
                        ReDim TemplateItems(0)
                        i = 0
                        Dim pic As System.Drawing.Bitmap
                        Dim bmp As System.Drawing.Image
                        While Not rs1.EOF
                            Try

                                ' After n rows UBound(TemplateItems) is n, with a spare empty slot
                                ' at index n; with one row, UBound is 1 and only entry 0 is
                                ' processed.
                                ReDim Preserve TemplateItems(i + 1)
                                TemplateItems(i).Description = rs1.Fields("ItemDescription").Value
                                TemplateItems(i).Title = rs1.Fields("ItemTitle").Value
                                TemplateItems(i).PicImageFilename = rs1.Fields("LocalItemPicture").Value

                                TemplateItems(i).UploadedFilename = ""


                                Dim lt As New LoadThumbsAndRotate
                                pic = lt.LoadBigImage(rs1.Fields("LocalItemPicture").Value)

                                If pic.Width > pic.Height Then
                                    bmp = lt.LoadImageAndRotate(pic, 96, 0, LastOrientation)
                                Else
                                    bmp = lt.LoadImageAndRotate(pic, 0, 96, LastOrientation)
                                End If

                                TemplateItems(i).picimage = bmp.Clone
                                bmp.Dispose()
                                pic.Dispose()
                                TemplateItems(i).ImageRotated = rs1.Fields("Rotate").Value
                                TemplateItems(i).GalleryImage = rs1.Fields("IsGalleryItem").Value
                            Catch ex As Exception
                                MsgBox2.MsgBox3("Image problem on load previous item : " + ex.Message, MsgBox2.MsgType.ProgramError)
                            End Try
                            i += 1

                            rs1.MoveNext()
                        End While

                    Else

                        MainDesc = rs1.Fields("ItemDescription").Value

                        Dim pic As System.Drawing.Bitmap

                        ' Slots fill in row order, counting only rows whose picture loads.
                        ReDim MultiPic(23)
                        i = 0


                        While Not rs1.EOF
                            MultiPic(i).LocalFilename = ""
                            MultiPic(i).RemoteFilename = ""
                            MultiPic(i).Filename = rs1.Fields("LocalItemPicture").Value
                            MultiPic(i).Rotate = rs1.Fields("Rotate").Value
                            Dim lt As New LoadThumbsAndRotate
                            pic = lt.LoadBigImage(rs1.Fields("LocalItemPicture").Value)
                            If pic Is Nothing = False Then
                                Dim bmp As System.Drawing.Image

                                If pic.Width > pic.Height Then
                                    bmp = lt.LoadImageAndRotate(pic, 96, 0, LastOrientation)
                                Else
                                    bmp = lt.LoadImageAndRotate(pic, 0, 96, LastOrientation)
                                End If

                                MultiPic(i).PicImage = bmp.Clone
                                bmp.Dispose()
                                pic.Dispose()
                                If MultiPic(i).Rotate > 0 Then
                                    Dim rot As New RotateImage
                                    Dim lpic As System.Drawing.Image
                                    lpic = CType(MultiPic(i).PicImage.Clone, System.Drawing.Image)
                                    MultiPic(i).PicImage = rot.DoRotate(lpic, MultiPic(i).Rotate)
                                    lpic.Dispose()
                                End If
                                i += 1

                            End If
                            rs1.MoveNext()
                        End While

                    End If
                End If


                rs1.Close()

                Dim GalleryPic(8) As String

                If rc.Fields("GalleryPictureFilename").Value <> "" Then

                    GalleryPic(0) = rc.Fields("GalleryPictureFilename").Value

                End If

                Dim pol As New cReturnsPolicy
                Dim polValues As ReturnPolicyType
                polValues = pol.GetMyPolicy
                itemd.ReturnPolicy = polValues
                itemd.DispatchTimeMax = pol.getMaxShippingTime

            End If
            Dim _ctemplate As New cTemplates

            ' Processing runs before the template is built, so the template builder and the
            ' UploadFiles rows see the LocalFilename values set here.
            If PrevtemplateType = 2 Then
                If MultiPic.GetUpperBound(0) > 0 Then
                    Dim pf As New ProcessFiles
                    Dim i As Integer
                    For i = 0 To MultiPic.GetUpperBound(0) - 1
                        If MultiPic(i).Filename Is Nothing = False Then
                            MultiPic(i).LocalFilename = pf.ProcessFileToEbay(MultiPic(i).Filename)
                            My.Application.DoEvents()
                        Else
                            MultiPic(i).LocalFilename = ""
                        End If
                    Next
                End If

            ElseIf PrevtemplateType = 1 Then
                If UBound(TemplateItems) > 0 Then
                    Dim i As Integer
                    Dim pf As New ProcessFiles
                    For i = 0 To TemplateItems.GetUpperBound(0) - 1
                        If TemplateItems(i).PicImageFilename Is Nothing = False Then
                            TemplateItems(i).LocalFilename = pf.ProcessFileToEbay(TemplateItems(i).PicImageFilename)
                        End If
                    Next

                End If


            End If

            If PrevtemplateType = 2 Then
                ListItemTemplate.AuctionDescription = MultiMainDesc
                ListItemTemplate.AuctionTitle = AuctionTitle
                ListItemTemplate.AdditionalInformation = AuctionDescription
                ListItemTemplate.PaymentDetails = PaymentInstructions
                ListItemTemplate.ReturnsPolicy = ReturnsPolicy
                ListItemTemplate.ListingType = cTemplates.TemplateListingType.MultiplePics
                ListItemTemplate.MainText = MainDesc

            ElseIf PrevtemplateType = 1 Then
                ListItemTemplate.AuctionDescription = MultiMainDesc
                ListItemTemplate.AuctionTitle = AuctionTitle
                ListItemTemplate.AdditionalInformation = AuctionDescription
                ListItemTemplate.PaymentDetails = PaymentInstructions
                ListItemTemplate.ReturnsPolicy = ReturnsPolicy
                ListItemTemplate.ListingType = cTemplates.TemplateListingType.MultipleItems
            End If

            Dim ldb As New cDatabase

            If PrevtemplateType = 1 Then
                Dim _template As String
                _template = rc.Fields("Template").Value
                ' The builder receives the TemplateItems array including its spare slot, and the
                ' description it returns replaces any description taken from ItemDescription.
                itemd.Description = _ctemplate.AddTemplateItemMultiItems(ListItemTemplate, TemplateItems, _template, False, True)
                Dim c As Integer
                For c = 0 To UBound(TemplateItems)
                    If TemplateItems(c).GalleryImage Then
                        itemd.PictureDetails.GalleryURL = TemplateItems(c).UploadedFilename
                    End If
                Next
                For c = 0 To UBound(TemplateItems) - 1

                    ldb.UpdateInit()
                    ldb.UpdateAdd("UserId", CurrentUserID)
                    ldb.UpdateAdd("SavedItemId", PrevItemID)
                    ldb.UpdateAdd("ItemType", 0)
                    ldb.UpdateAdd("Rotate", TemplateItems(c).ImageRotated)
                    ldb.UpdateAdd("Scaling", 0)
                    ldb.UpdateAdd("SentToServer", False)
                    ldb.UpdateAdd("LocalItemPicture", TemplateItems(c).PicImageFilename)
                    ldb.UpdateAdd("RemoteItemPicture", TemplateItems(c).UploadedFilename)
                    ldb.CreateWrite("UploadFiles", "")
                    ReDim Preserve res.Pictures(c)
                    res.Pictures(c) = TemplateItems(c).UploadedFilename
                Next

            ElseIf PrevtemplateType = 2 Then
                Dim _template As String
                _template = rc.Fields("Template").Value
                itemd.Description = _ctemplate.AddTemplateItemMultiPics(ListItemTemplate, MultiPic, _template, False, True)
                itemd.PictureDetails.GalleryURL = MultiPic(0).RemoteFilename
                Dim c As Integer
                For c = 0 To UBound(MultiPic) - 1

                    ' For type 2 the row stores the processed LocalFilename, while the type 1 rows
                    ' store the original PicImageFilename.
                    If MultiPic(c).LocalFilename <> "" Then
                        ldb.UpdateInit()
                        ldb.UpdateAdd("UserId", CurrentUserID)
                        ldb.UpdateAdd("SavedItemId", PrevItemID)
                        ldb.UpdateAdd("ItemType", 0)
                        ldb.UpdateAdd("Rotate", MultiPic(c).Rotate)
                        ldb.UpdateAdd("Scaling", 0)
                        ldb.UpdateAdd("SentToServer", False)
                        ldb.UpdateAdd("LocalItemPicture", MultiPic(c).LocalFilename)
                        ldb.UpdateAdd("RemoteItemPicture", MultiPic(c).RemoteFilename)
                        ldb.CreateWrite("UploadFiles", "")
                        ReDim Preserve res.Pictures(c)
                        res.Pictures(c) = MultiPic(c).RemoteFilename
                    End If
                Next
            End If

        End If
        rc.Close()




        Dim _de As String
        _de = itemd.Description
        _ds = itemd.Description

        If InStr(_de, "</BODY>") > 0 Then

            If TrackerEnabled Then
                _de = Replace$(_de, "</BODY>", cTemplates.GetDalriRaTracker) + vbLf + "</body>"
            Else
                _de = Replace$(_de, "</BODY>", DalriRaFooter)
            End If

        ElseIf InStr(_de, "</body>") > 0 Then
            ' With the lower-case tag and the tracker off, 'abc</body>' becomes 'abc' followed by
            ' the footer, with no closing tag added back.
            If TrackerEnabled Then
                _de = Replace$(_de, "</body>", cTemplates.GetDalriRaTracker) + vbLf + "</body>"
            Else
                _de = Replace$(_de, "</body>", DalriRaFooter)
            End If

        Else
            ' With no closing tag and the tracker off, 'abc' becomes 'abc' plus the footer; the
            ' later removal of '</BODY>' then strips any upper-case tag the footer brings in.
            If TrackerEnabled Then
                _de = _de + cTemplates.GetDalriRaTracker + vbLf
            Else
                _de += DalriRaFooter
            End If


            _de = Replace$(_de, "</BODY>", "")
        End If

        If InStr(_de, "{USER_NAME}") > 0 Then
            _de = Replace$(_de, "{USER_NAME}", CurrentUserName)
        End If

        itemd.Description = _de

        ' Same early exit as in LoadItem: nothing is uploaded or listed when the description has
        ' that image address or is empty.
        If InStr(_de, "http://www.dalrira.com/images/boxes.png") > 0 Or _de = "" Then
            Exit Function
        End If
        Dim ai As AddItemCall
        ai = New AddItemCall(Context)

        Dim rotation As Integer = 0
        Dim picfile As String = ""

        If PrevtemplateType = 1 Then
            Dim gi As Integer

            ' GetCheckedGalleryItem chooses which TemplateItems entry supplies the main picture
            ' and its rotation.
            gi = GetCheckedGalleryItem(TemplateItems)
            picfile = TemplateItems(gi).LocalFilename
            rotation = TemplateItems(gi).ImageRotated
        ElseIf PrevtemplateType = 2 Then
            picfile = MultiPic(0).LocalFilename
            rotation = MultiPic(0).Rotate
        End If

        If rotation > 0 Then
            Dim bm As System.Drawing.Bitmap
            bm = System.Drawing.Bitmap.FromFile(picfile)
            Dim rotimage As New RotateImage
            Dim _img As System.Drawing.Image

            _img = bm.Clone
            bm.Dispose()
            bm = CType(rotimage.DoRotate(_img, rotation), Bitmap)
            _img = bm.Clone
            bm.Dispose()


            ' With a stored rotation above 0 and a processed file 'x_resized.jpg', the turned
            ' image is written to 'x_resizedRotated.jpg'; any older file of that name is deleted
            ' first, and the new file is what gets uploaded.
            picfile = Replace$(picfile, "_resized", "_resizedRotated")

            If System.IO.File.Exists(picfile) Then
                Try
                    Kill(picfile)
                Catch ex As Exception

                End Try
            End If
            ' A failed save logs the reason and returns res with ErrorString set, before any
            ' upload or listing.
            Try


                _img.Save(picfile, System.Drawing.Imaging.ImageFormat.Jpeg)
            Catch ex As Exception
                _img.Dispose()
                cLog.logScheduled("Failed to list item for reason : " + ex.Message)
                res.ErrorString = ex.Message
                Return res
            End Try
            _img.Dispose()
        End If

        If picfile <> "" Then


            cEPSPictures.Context = Context
            Dim picrem As String

            picrem = cEPSPictures.SendFile(picfile)

            ' Here PictureDetails is replaced rather than reused, so the gallery type and
            ' GalleryURL set earlier are not sent; only the uploaded picture address and
            ' PhotoDisplay None remain.
            itemd.PictureDetails = New PictureDetailsType
            itemd.PictureDetails.PictureURL = New StringCollection
            itemd.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
            itemd.PictureDetails.PictureURL.Add(picrem)

        End If


        Dim FeeCol As FeeTypeCollection


        ' Fee, FeeCollection and ItemID are filled only when AddItem returns; a thrown exception
        ' is logged and its message returned in ErrorString.
        Try
            FeeCol = ai.AddItem(itemd)
            For Each fe As FeeType In FeeCol
                If fe.Name = "ListingFee" Then
                    res.Fee = fe.Fee.Value
                End If
            Next
            res.FeeCollection = FeeCol
            res.ItemID = itemd.ItemID
        Catch ex As Exception
            cLog.logScheduled("Failed to list item for reason : " + ex.Message)
            res.ErrorString = ex.Message
        End Try
        Return res

    End Function
End Class
