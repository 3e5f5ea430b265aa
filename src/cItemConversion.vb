' Rebuilds a listing that was saved in the local database and passes it to cAddItem for saving.
' LoadItem reads the listeditems row for the given SavedItemId and copies its title, categories,
' prices, shipping, ship-to locations, payment methods, enhancements and returns policy into the
' SDK item held by a cAddItem. It then uses the TemplateItems rows to rebuild template
' descriptions and picture thumbnails. Shipping goes through a ctlShipping, which is filled from a
' ShippingDetailsType and reports which domestic, international and calculated options apply. The
' Context field and the shared cnn, mSiteInfo and LastTemplate values must be ready before
' LoadItem runs.
Imports eBay.Service.Core.Sdk

''' <summary>
''' Holds the ApiContext and the one conversion routine, so each call works only on its own locals
''' and the shared globals it reads.
''' </summary>
Public Class cItemConversion

    ''' <summary>
    ''' Given to the ctlShipping and ctlShipToLocations instances, and its Site sets the ship-to
    ''' site id, so it must be assigned before LoadItem; cAddItem itself takes cContext.Context
    ''' instead.
    ''' </summary>
    Public Context As ApiContext

    ''' <summary>
    ''' Returns an AddItemOut carrying the title and category ids. The full item is not returned; it
    ''' is built inside MyAddItem and saved through saveListing when a picture string was produced.
    ''' </summary>
    Function LoadItem(ByVal PrevItemID As Long) As AddVerifyItem.AddItemOut
        ' Gather ListedItem details
        Dim dItemDescriptions() As cTemplates.DescItemsType = Nothing
        Dim intDescPic As Integer
        Dim MyAddItem As cAddItem = New cAddItem
        MyAddItem.Context = cContext.Context
        Dim AddItemOut As New AddVerifyItem.AddItemOut
        Dim strSQL As String
        Dim rs As ADODB.Recordset
        Dim rs1 As ADODB.Recordset
        Dim MultiPics() As cAddItem.MultiPicsType = Nothing

        ' PrevItemID is a Long, so the concatenated SQL can only ever hold a number; the same id
        ' keys the ShippingCalculator and TemplateItems lookups below.
        strSQL = "Select * from listeditems where (SavedItemId=" & PrevItemID.ToString & ")"
        rs = New ADODB.Recordset
        rs.ActiveConnection = cnn
        rs.Open(strSQL)
        rs1 = New ADODB.Recordset
        Dim lnglistedItemID As Long
        Dim intTemplateType As Integer
        Dim myTemplateItem As cTemplates.TemplateItemType
        Dim intBuyerPayments As Integer
        Dim strAuctionDescription As String = ""
        Dim strMainDescription As String = ""
        Dim strItemTitle As String = ""
        Dim strAdditionalInformation As String = ""
        Dim strPaymentInstructions As String = ""
        Dim strReturnsPolicy As String = ""
        Dim strItemDescription As String = ""
        ' Initialize runs before the row is read so that addItem.Item exists for the field
        ' assignments that follow, even when no row is found.
        MyAddItem.Initialize()
        ' With no matching row the whole body is skipped, and an AddItemOut with no fields set is
        ' returned.
        If rs.EOF = False Then

            MyAddItem.intUserId = CInt(rs.Fields("userId").Value)
            Dim myitem As eBay.Service.Core.Soap.ItemType = MyAddItem.addItem.Item

            ' A NULL TemplateType ends the call early: the recordset is closed, saveListing is
            ' never reached, and the function's default value is returned instead of AddItemOut.
            If rs.Fields("TemplateType").Value Is DBNull.Value Then
                rs.Close()
                Exit Function
            End If
            intTemplateType = CInt(rs.Fields("TemplateType").Value)

            If CBool(rs.Fields("TemplateItem").Value) = True Then
                ' LastTemplate is overwritten only when TemplateItem is true. Otherwise it keeps
                ' whatever an earlier call left in it, so the TemplateId check below also requires
                ' TemplateItem.
                LastTemplate.TemplateId = IIf(rs.Fields("TemplateId").Value Is DBNull.Value = True, -1, rs.Fields("TemplateId").Value)
                LastTemplate.TemplateString = IIf(rs.Fields("Template").Value Is DBNull.Value = True, "", rs.Fields("Template").Value)
                LastTemplate.TemplateCategoryId = IIf(rs.Fields("TemplateCategoryId").Value Is DBNull.Value = True, -1, rs.Fields("TemplateCategoryId").Value)
            End If
            ' The -1 written for a NULL TemplateId fails the > 0 test, so intTemplateId is left as
            ' Initialize set it.
            If CBool(rs.Fields("TemplateItem").Value) = True AndAlso LastTemplate.TemplateId > 0 Then
                MyAddItem.intTemplateId = CInt(LastTemplate.TemplateId)
            End If
            myitem.Title = CStr(rs.Fields("ItemTitle").Value)
            AddItemOut.Title = myitem.Title
            strItemTitle = myitem.Title
            myitem.SubTitle = CStr(rs.Fields("SubTitle").Value)
            Try
                ' Parses the stored enum name, for example "Chinese", into the SDK code. A name
                ' that does not parse is swallowed, and ListingType keeps its earlier value.
                myitem.ListingType = CInt([Enum].Parse(GetType(eBay.Service.Core.Soap.ListingTypeCodeType), rs.Fields("ListingType").Value.ToString))
            Catch ex As Exception

            End Try
            myitem.Currency = mSiteInfo.CurrencyCode
            myitem.Country = mSiteInfo.CountryCode
            Dim lngCatID As Long
            lnglistedItemID = 0
            lngCatID = CLng(rs.Fields("MainCategoryID").Value)
            myitem.PrimaryCategory = New eBay.Service.Core.Soap.CategoryType
            myitem.PrimaryCategory.CategoryID = lngCatID
            AddItemOut.Cat1 = lngCatID

            lnglistedItemID = 0
            ' A SecondaryCategoryID of 0 or less means no second category, so SecondaryCategory
            ' and Cat2 stay unset.
            lngCatID = CLng(rs.Fields("SecondaryCategoryID").Value)

            If lngCatID > 0 Then
                myitem.SecondaryCategory = New eBay.Service.Core.Soap.CategoryType
                myitem.SecondaryCategory.CategoryID = lngCatID
                AddItemOut.Cat2 = lngCatID
            End If
            myitem.ListingDuration = getListingDurationFromDays(rs.Fields("Duration").Value.ToString)
            myitem.StartPrice = New eBay.Service.Core.Soap.AmountType
            myitem.StartPrice.currencyID = mSiteInfo.CurrencyCode
            myitem.StartPrice.Value = CDbl(rs.Fields("StartingPrice").Value)
            ' Buy It Now and reserve prices are only attached when positive; a stored 0 leaves
            ' them off the item entirely.
            If rs.Fields("buyitnowPrice").Value > 0 Then
                myitem.BuyItNowPrice = New eBay.Service.Core.Soap.AmountType
                myitem.BuyItNowPrice.currencyID = mSiteInfo.CurrencyCode
                myitem.BuyItNowPrice.Value = CDbl(rs.Fields("buyitnowPrice").Value)
            End If
            If rs.Fields("ReservePrice").Value > 0 Then
                myitem.ReservePrice = New eBay.Service.Core.Soap.AmountType
                myitem.ReservePrice.currencyID = mSiteInfo.CurrencyCode
                myitem.ReservePrice.Value = CDbl(rs.Fields("ReservePrice").Value)
           End If
           myitem.Quantity = CInt(rs.Fields("Quantity").Value)

            myitem.BestOfferEnabled = CBool(rs.Fields("EnableBestOffer").Value)
            ' AutoPay is only ever switched on here, never off, so a false flag keeps whatever
            ' Initialize gave.
            If CBool(rs.Fields("ImmediatePayment").Value) = True Then
                myitem.AutoPay = True
            End If
            ' Used without New, so it is a structure: any member not assigned below, such as an
            ' international cost stored as NULL, stays at its default of zero or Nothing.
            Dim myShipping As ctlShipping.ShippingDetailsType
            myShipping.Weight = CInt(rs.Fields("weight").Value)
            myShipping.ShippingService1 = CStr(rs.Fields("ShippingService1").Value)
            myShipping.ShippingService2 = CStr(rs.Fields("ShippingService2").Value)
            myShipping.ShippingService3 = CStr(rs.Fields("ShippingService3").Value)
            myShipping.ShippingServiceCost1 = CSng(rs.Fields("PostageCost1").Value)
            myShipping.ShippingServiceCost2 = CSng(rs.Fields("PostageCost2").Value)
            myShipping.ShippingServiceCost3 = CSng(rs.Fields("PostageCost3").Value)
            myShipping.IntShippingService1 = (rs.Fields("IntShippingService1").Value).ToString
            myShipping.IntShippingService2 = (rs.Fields("IntShippingService2").Value).ToString
            myShipping.IntShippingService3 = (rs.Fields("IntShippingService3").Value).ToString
            ' Domestic costs are converted directly, but the international cost columns may be
            ' NULL, so each one is tested first.
            If rs.Fields("IntShippingCost1").Value IsNot DBNull.Value Then
                myShipping.IntShippingServiceCost1 = CSng(rs.Fields("IntShippingCost1").Value)
            End If
            If rs.Fields("IntShippingCost2").Value IsNot DBNull.Value Then
                myShipping.IntShippingServiceCost2 = CSng(rs.Fields("IntShippingCost2").Value)
            End If
            If rs.Fields("IntShippingCost3").Value IsNot DBNull.Value Then
                myShipping.IntShippingServiceCost3 = CSng(rs.Fields("IntShippingCost3").Value)
            End If
            ' DBNull.ToString yields an empty string, so a NULL or empty InsuranceOption skips the
            ' enum parse and leaves InsuranceOptions at its default.
            Dim strInsOpt As String = (rs.Fields("InsuranceOption").Value).ToString
            If strInsOpt <> "" Then
                myShipping.InsuranceOptions = [Enum].Parse(GetType(eBay.Service.Core.Soap.InsuranceOptionCodeType), CStr(rs.Fields("InsuranceOption").Value))
            End If

            Dim strIntInsOpt As String = (rs.Fields("IntInsuranceOption").Value).ToString
            If strIntInsOpt <> "" Then
                myShipping.IntInsuranceOptions = [Enum].Parse(GetType(eBay.Service.Core.Soap.InsuranceOptionCodeType), CStr(rs.Fields("IntInsuranceOption").Value))
            End If

            myShipping.ShippingInsuranceCost1 = CSng(rs.Fields("InsuranceFee").Value)
            If rs.Fields("IntInsuranceFee").Value IsNot DBNull.Value Then
                myShipping.IntShippingInsuranceCost1 = CSng(rs.Fields("IntInsuranceFee").Value)
            End If
            myShipping.UsesCalcShipping = CBool(rs.Fields("ShipCalculator").Value)
            ' rs1 is opened static and reused for ShippingCalculator and then TemplateItems; each
            ' use closes it before the next Open.
            rs1.CursorType = ADODB.CursorTypeEnum.adOpenStatic
            rs1.ActiveConnection = cnn
            ' The package dimensions and weights are read only when ShipCalculator is set and a
            ' matching row exists; otherwise CalcShipping keeps its defaults.
            If CBool(rs.Fields("ShipCalculator").Value) = True Then
                rs1.Open("Select * from ShippingCalculator where (SavedItemId=" & PrevItemID.ToString & ")")
                If rs1.EOF = False Then
                    myShipping.CalcShipping.OriginatingPostalCode = CStr(rs1.Fields("PostalCode").Value)
                    myShipping.CalcShipping.PackageDepth = CInt(rs1.Fields("PackageDepth").Value)
                    myShipping.CalcShipping.PackageLength = CInt(rs1.Fields("PackageLength").Value)
                    myShipping.CalcShipping.PackageWidth = CInt(rs1.Fields("PackageWidth").Value)
                    myShipping.CalcShipping.PackagingHandlingCosts = CSng(rs1.Fields("PackageHandlingCosts").Value)
                    myShipping.CalcShipping.ShippingIrregular = CBool(rs1.Fields("ShippingIrregular").Value)
                    myShipping.CalcShipping.ShippingPackage = CStr(rs1.Fields("ShippingPackage").Value)
                    myShipping.CalcShipping.WeightMajor = CInt(rs1.Fields("WeightMajor").Value)
                    myShipping.CalcShipping.WeightMinor = CInt(rs1.Fields("WeightMinor").Value)
                End If
                rs1.Close()
            End If
            Dim cshipping As ctlShipping = New ctlShipping
            cshipping.Context = Context
            cshipping.Initialize()
            ' FillValues must come before GetShippingTypesUsed and the Get… option calls, because
            ' those report on the values loaded here.
            cshipping.FillValues(myShipping)

            Dim usedships As ctlShipping.ShippingUsedType = cshipping.GetShippingTypesUsed
            myitem.ShippingDetails = New eBay.Service.Core.Soap.ShippingDetailsType
            If usedships.Domestic = True Then
                myitem.ShippingDetails.ShippingServiceOptions = New eBay.Service.Core.Soap.ShippingServiceOptionsTypeCollection
                Dim opts As eBay.Service.Core.Soap.ShippingServiceOptionsTypeCollection
                opts = cshipping.GetShippingServiceOptions
                myitem.ShippingDetails.ShippingServiceOptions = opts
                myitem.ShippingDetails.InsuranceOption = cshipping.GetInsuranceOptions
                ' Because comparisons associate left to right, this reads as (option = Optional) =
                ' True Or option = Required, so the insurance fee is attached only for Optional or
                ' Required.
                If myitem.ShippingDetails.InsuranceOption = eBay.Service.Core.Soap.InsuranceOptionCodeType.Optional = True Or myitem.ShippingDetails.InsuranceOption = eBay.Service.Core.Soap.InsuranceOptionCodeType.Required Then
                    myitem.ShippingDetails.InsuranceFee = cshipping.GetInsurance
                End If
            End If
            If usedships.International = True Then
                myitem.ShippingDetails.InternationalShippingServiceOption = New eBay.Service.Core.Soap.InternationalShippingServiceOptionsTypeCollection
                Dim opts As eBay.Service.Core.Soap.InternationalShippingServiceOptionsTypeCollection
                opts = cshipping.GetInternationalShippingServiceOptions
                myitem.ShippingDetails.InternationalShippingServiceOption = opts
            End If

            ' Calculated shipping runs after the domestic branch and replaces its
            ' ShippingServiceOptions with the calculated ones. InsuranceOptionSpecified is cleared
            ' so the option set above is not serialized.
            If usedships.Calculated = True Then
                Dim shipcalc As ctlShipping.CalcShippingType = cshipping.GetCalcShippingOptions()

                myitem.ShippingDetails.InsuranceOptionSpecified = False

                myitem.ShippingDetails.ShippingType = eBay.Service.Core.Soap.ShippingTypeCodeType.Calculated
                myitem.ShippingDetails.CalculatedShippingRate = New eBay.Service.Core.Soap.CalculatedShippingRateType
                myitem.ShippingDetails.CalculatedShippingRate.OriginatingPostalCode = shipcalc.OriginatingPostalCode
                myitem.ShippingDetails.CalculatedShippingRate.PackageDepth = New eBay.Service.Core.Soap.MeasureType
                myitem.ShippingDetails.CalculatedShippingRate.PackageLength = New eBay.Service.Core.Soap.MeasureType
                myitem.ShippingDetails.CalculatedShippingRate.PackageWidth = New eBay.Service.Core.Soap.MeasureType
                ' Units are fixed here rather than read from storage: dimensions in inches, weight
                ' split into pounds and ounces. Stored WeightMajor 2 and WeightMinor 8 give 2 lbs
                ' 8 oz.
                myitem.ShippingDetails.CalculatedShippingRate.PackageDepth.unit = "in"
                myitem.ShippingDetails.CalculatedShippingRate.PackageLength.unit = "in"
                myitem.ShippingDetails.CalculatedShippingRate.PackageWidth.unit = "in"
                myitem.ShippingDetails.CalculatedShippingRate.PackageDepth.Value = shipcalc.PackageDepth
                myitem.ShippingDetails.CalculatedShippingRate.PackageLength.Value = shipcalc.PackageLength
                myitem.ShippingDetails.CalculatedShippingRate.PackageWidth.Value = shipcalc.PackageWidth
                myitem.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts = New eBay.Service.Core.Soap.AmountType
                myitem.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.Value = CDbl(shipcalc.PackagingHandlingCosts)
                myitem.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.currencyID = mSiteInfo.CurrencyCode
                myitem.ShippingDetails.CalculatedShippingRate.ShippingIrregular = shipcalc.ShippingIrregular
                myitem.ShippingDetails.CalculatedShippingRate.ShippingIrregularSpecified = True
                ' ShippingPackage is stored by enum name and parsed back; unlike the ListingType
                ' parse there is no Try, so an unknown name raises out of LoadItem.
                myitem.ShippingDetails.CalculatedShippingRate.ShippingPackage = [Enum].Parse(GetType(eBay.Service.Core.Soap.ShippingPackageCodeType), shipcalc.ShippingPackage)
                myitem.ShippingDetails.CalculatedShippingRate.ShippingPackageSpecified = True
                myitem.ShippingDetails.CalculatedShippingRate.WeightMajor = New eBay.Service.Core.Soap.MeasureType
                myitem.ShippingDetails.CalculatedShippingRate.WeightMinor = New eBay.Service.Core.Soap.MeasureType
                myitem.ShippingDetails.CalculatedShippingRate.WeightMajor.Value = shipcalc.WeightMajor
                myitem.ShippingDetails.CalculatedShippingRate.WeightMinor.Value = shipcalc.WeightMinor
                myitem.ShippingDetails.CalculatedShippingRate.WeightMajor.unit = "lbs"
                myitem.ShippingDetails.CalculatedShippingRate.WeightMinor.unit = "oz"
                myitem.ShippingDetails.ShippingServiceOptions = New eBay.Service.Core.Soap.ShippingServiceOptionsTypeCollection
                Dim opts As New eBay.Service.Core.Soap.ShippingServiceOptionsTypeCollection
                opts = cshipping.GetCalculatedShippingOptions
                myitem.ShippingDetails.ShippingServiceOptions = opts
            End If

            'Here deal with the shiptolocations

            Dim cShipTo As ctlShipToLocations = New ctlShipToLocations
            cShipTo.Context = Context
            cShipTo.p_SiteId = CInt(Context.Site)

            cShipTo.Initialize()

            Dim listShipToLocations As eBay.Service.Core.Soap.StringCollection = New eBay.Service.Core.Soap.StringCollection
            ' The control is first filled with an empty collection and then loaded from the stored
            ' ShipToLocations string; the item's list is the control's result, not the string
            ' itself.
            cShipTo.FillInitialValues(listShipToLocations)
            cShipTo.FillInitialValuesFromString(CStr(rs.Fields("ShipToLocations").Value))

            myitem.ShipToLocations = New eBay.Service.Core.Soap.StringCollection

            myitem.ShipToLocations = cShipTo.ReturnValuesAsCollection


            ' Each true flag adds one payment method, so the collection holds between zero and six
            ' entries in this fixed order.
            myitem.PaymentMethods = New eBay.Service.Core.Soap.BuyerPaymentMethodCodeTypeCollection
            If CBool(rs.Fields("paypal").Value) = True Then
                myitem.PaymentMethods.Add(eBay.Service.Core.Soap.BuyerPaymentMethodCodeType.PayPal)
            End If
            If CBool(rs.Fields("PersonalCheque").Value) = True Then
                myitem.PaymentMethods.Add(eBay.Service.Core.Soap.BuyerPaymentMethodCodeType.PersonalCheck)
            End If
            If CBool(rs.Fields("postalorder_bankersdraft").Value) = True Then
                myitem.PaymentMethods.Add(eBay.Service.Core.Soap.BuyerPaymentMethodCodeType.MOCC)
            End If
            If CBool(rs.Fields("OtherSeeDescription").Value) = True Then
                myitem.PaymentMethods.Add(eBay.Service.Core.Soap.BuyerPaymentMethodCodeType.Other)
            End If

            If CBool(rs.Fields("CreditCards").Value) = True Then
                myitem.PaymentMethods.Add(eBay.Service.Core.Soap.BuyerPaymentMethodCodeType.CCAccepted)
            End If

            If CBool(rs.Fields("Escrow").Value) = True Then
                myitem.PaymentMethods.Add(eBay.Service.Core.Soap.BuyerPaymentMethodCodeType.Escrow)
            End If
            If rs.Fields("PaypalEmailAddress").Value Is DBNull.Value = False Then
                ' ADO field lookup ignores case, so this reads the same column as the NULL test
                ' above.
                myitem.PayPalEmailAddress = rs.Fields("Paypalemailaddress").Value
            End If
            myitem.Location = rs.Fields("Location").Value
            ' Enhancements are collected across Bold, Highlight, FeaturedPlus and HomePageFeatured
            ' and attached as one collection further down.
            Dim listenhancements As New eBay.Service.Core.Soap.ListingEnhancementsCodeTypeCollection
            If CBool(rs.Fields("Bold").Value) = True Then
                listenhancements.Add(eBay.Service.Core.Soap.ListingEnhancementsCodeType.BoldTitle)
            End If
            If CBool(rs.Fields("Highlight").Value) = True Then
                listenhancements.Add(eBay.Service.Core.Soap.ListingEnhancementsCodeType.Highlight)
            End If

            myitem.PictureDetails = New eBay.Service.Core.Soap.PictureDetailsType
            ' When both gallery flags are set, Gallery is assigned last and wins over Featured.
            If rs.Fields("GalleryFeatured").Value Or rs.Fields("GalleryOption").Value Then
                If CBool(rs.Fields("GalleryFeatured").Value) = True Then
                    myitem.PictureDetails.GalleryType = eBay.Service.Core.Soap.GalleryTypeCodeType.Featured
                End If
                If CBool(rs.Fields("GalleryOption").Value) = True Then
                    myitem.PictureDetails.GalleryType = eBay.Service.Core.Soap.GalleryTypeCodeType.Gallery
                End If
            End If

            If CBool(rs.Fields("FeaturedPlus").Value) = True Then
                listenhancements.Add(eBay.Service.Core.Soap.ListingEnhancementsCodeType.Featured)
            End If

            If CBool(rs.Fields("HomePageFeatured").Value) = True Then
                listenhancements.Add(eBay.Service.Core.Soap.ListingEnhancementsCodeType.HomePageFeatured)
            End If
            myitem.ListingEnhancement = New eBay.Service.Core.Soap.ListingEnhancementsCodeTypeCollection
            myitem.ListingEnhancement = listenhancements
            myitem.PrivateListing = CBool(rs.Fields("PrivateListing").Value)

            ' The return policy and dispatch time come from cReturnsPolicy, not from this row; the
            ' ReturnsPolicy column only feeds the template text below.
            Dim creturns As cReturnsPolicy = New cReturnsPolicy

            myitem.ReturnPolicy = New eBay.Service.Core.Soap.ReturnPolicyType

            Dim ReturnsPolicy As eBay.Service.Core.Soap.ReturnPolicyType = creturns.GetMyPolicyConversion

            myitem.ReturnPolicy = ReturnsPolicy

            myitem.DispatchTimeMax = creturns.getMaxShippingTimeConversion

            ' SKU uses ToString, so a NULL column becomes an empty SKU rather than an error.
            myitem.SKU = (rs.Fields("txtSKU").Value).ToString
            myitem = Nothing


            ' IIf turns NULL text columns into empty strings so the template and MyAddItem fields
            ' below never receive DBNull.
            strAdditionalInformation = IIf(rs.Fields("AdditionalInformation").Value Is DBNull.Value = True, "", rs.Fields("AdditionalInformation").Value)

            Dim strAuctionText As String = IIf(rs.Fields("AuctionDescription").Value Is DBNull.Value = True, "", rs.Fields("AuctionDescription").Value)
            strAuctionDescription = strAuctionText

            strPaymentInstructions = IIf(rs.Fields("PaymentInstructions").Value Is DBNull.Value = True, "", rs.Fields("PaymentInstructions").Value)

            strReturnsPolicy = IIf(rs.Fields("ReturnsPolicy").Value Is DBNull.Value = True, "", rs.Fields("ReturnsPolicy").Value)

            Dim strDescription As String = rs.Fields("ItemDescription").Value

            ' Template type 0 uses the stored description as is. Any other type rebuilds the
            ' content from the TemplateItems rows.
            If intTemplateType = 0 Then
                MyAddItem.addItem.Item.Description = strDescription
            Else
                rs1.ActiveConnection = cnn
                rs1.CursorType = ADODB.CursorTypeEnum.adOpenStatic
                Dim strMainText As String = ""
                rs1.Open("Select * from TemplateItems where SavedItemId=" & PrevItemID.ToString)

                ' A templated listing with no TemplateItems rows falls back to the row's own
                ' description and an empty 24-slot picture array.
                If rs1.EOF = True Then
                    'fill in descriptions if single item template
                    MyAddItem.addItem.Item.Description = rs.Fields("ItemDescription").Value
                    ReDim MultiPics(23)
                Else

                    ' Type 1 lists several items. Each TemplateItems row becomes one DescItemsType
                    ' entry holding a text, a title, a picture file and a thumbnail.
                    If intTemplateType = 1 Then
                        strMainText = rs.Fields("ItemDescription").Value
                        strAuctionDescription = strAuctionText
                        Dim intItemCount As Integer = 0
                        ReDim dItemDescriptions(0)
                        While rs1.EOF = False
                            Try
                                ' The array is always grown to one past the current row, so n rows
                                ' leave bounds 0..n with the last slot empty; three rows give 0..3
                                ' with entries 0..2 filled.
                                ReDim Preserve dItemDescriptions(intItemCount + 1)
                                dItemDescriptions(intItemCount).Description = rs1.Fields("ItemDescription").Value
                                dItemDescriptions(intItemCount).Title = rs1.Fields("ItemTitle").Value
                                dItemDescriptions(intItemCount).PicImageFilename = rs1.Fields("LocalItemPicture").Value
                                dItemDescriptions(intItemCount).UploadedFilename = ""
                                Dim lthumbs As LoadThumbsAndRotate = New LoadThumbsAndRotate
                                Dim img As System.Drawing.Bitmap = lthumbs.LoadBigImage(rs1.Fields("LocalItemPicture").Value)
                                Dim img2 As Image
                                ' The thumbnail is requested at 96 on the longer side: landscape
                                ' pictures pass width 96 and height 0, and portrait or square
                                ' pictures pass height 96 and width 0.
                                If img.Width > img.Height Then
                                    img2 = lthumbs.LoadImageAndRotate(img, 96, 0, LastOrientation)
                                Else
                                    img2 = lthumbs.LoadImageAndRotate(img, 0, 96, LastOrientation)
                                End If
                                ' Only the clone is kept, so both source bitmaps can be disposed
                                ' straight away.
                                dItemDescriptions(intItemCount).picimage = CType(img2.Clone, Image)
                                img2.Dispose()
                                img.Dispose()
                                dItemDescriptions(intItemCount).ImageRotated = CInt(rs1.Fields("Rotate").Value)
                                dItemDescriptions(intItemCount).GalleryImage = CBool(rs1.Fields("IsGalleryItem").Value)
                            Catch ex As Exception
                                ' A failure on one row is reported and the loop carries on; the
                                ' counter still advances, so that entry may be only partly filled.
                                MsgBox2.MsgBox3("Image problem on load previous item : " & ex.Message, MsgBox2.MsgType.ProgramError)
                            End Try
                            intItemCount += 1
                            rs1.MoveNext()
                        End While
                    Else

                        ' Any other template type uses multiple pictures. The main text comes from
                        ' the row's AuctionDescription, and the item description comes from the
                        ' first TemplateItems row only.
                        strMainDescription = strAuctionText
                        strItemDescription = rs1.Fields("ItemDescription").Value

                        ' Slots 0..23 hold up to 24 pictures, one per TemplateItems row in read
                        ' order; unused slots keep a Nothing Filename.
                        ReDim MultiPics(23)
                        intDescPic = 0
                        While rs1.EOF = False
                            MultiPics(intDescPic).LocalFilename = ""
                            MultiPics(intDescPic).RemoteFilename = ""
                            MultiPics(intDescPic).Filename = rs1.Fields("LocalItemPicture").Value
                            MultiPics(intDescPic).Rotate = rs1.Fields("Rotate").Value
                            Dim lThumbs As LoadThumbsAndRotate = New LoadThumbsAndRotate
                            Dim picimage As System.Drawing.Bitmap = lThumbs.LoadBigImage(rs1.Fields("LocalItemPicture").Value)
                            ' When LoadBigImage returns Nothing, the slot keeps its filename and
                            ' rotation but gets no thumbnail.
                            If picimage Is Nothing = False Then
                                Dim img2 As Image
                                If picimage.Width > picimage.Height Then
                                    img2 = lThumbs.LoadImageAndRotate(picimage, 96, 0, LastOrientation)
                                Else
                                    img2 = lThumbs.LoadImageAndRotate(picimage, 0, 96, LastOrientation)
                                End If

                                MultiPics(intDescPic).PicImage = CType(img2.Clone, Image)
                                img2.Dispose()
                                picimage.Dispose()
                                ' A positive Rotate value is applied to a clone of the thumbnail,
                                ' and the clone is disposed once DoRotate has returned the turned
                                ' image.
                                If MultiPics(intDescPic).Rotate > 0 Then
                                    Dim rImage As RotateImage = New RotateImage
                                    Dim img As Image = CType(MultiPics(intDescPic).PicImage.Clone, Image)
                                    MultiPics(intDescPic).PicImage = rImage.DoRotate(img, MultiPics(intDescPic).Rotate)
                                    img.Dispose()
                                End If

                            End If


                            intDescPic = intDescPic + 1
                            rs1.MoveNext()
                        End While

                    End If
                End If
                rs1.Close()
                Dim dPicArray(8) As String
                If rs.Fields("GalleryPictureFilename").Value <> "" Then
                    dPicArray(0) = rs.Fields("GalleryPictureFilename").Value
                End If
            End If


            Dim myTemplate As cTemplates = New cTemplates

            If intTemplateType = 2 Then
                ' Every slot with a filename gets a LocalFilename from ProcessFileToEbay, and
                ' empty slots are set to "". DoEvents lets the UI repaint between files.
                If MultiPics.GetUpperBound(0) > 0 Then
                    Dim process As ProcessFiles = New ProcessFiles
                    For intTempCount = 0 To MultiPics.GetUpperBound(0)
                        If MultiPics(intTempCount).Filename Is Nothing = False Then
                            MultiPics(intTempCount).LocalFilename = process.ProcessFileToEbay(MultiPics(intTempCount).Filename)
                            My.Application.DoEvents()
                        Else
                            MultiPics(intTempCount).LocalFilename = ""
                        End If
                    Next
                End If
            ElseIf intTemplateType = 1 Then
                If dItemDescriptions IsNot Nothing AndAlso UBound(dItemDescriptions) > 0 Then
                    Dim process As ProcessFiles = New ProcessFiles
                    ' The upper bound minus one skips the always-empty last slot, so only the
                    ' filled entries are processed.
                    For intTempCount = 0 To dItemDescriptions.GetUpperBound(0) - 1
                        If dItemDescriptions(intTempCount).PicImageFilename Is Nothing = False Then
                            dItemDescriptions(intTempCount).LocalFilename = process.ProcessFileToEbay(dItemDescriptions(intTempCount).PicImageFilename)
                        End If
                    Next
                End If
            End If

            
            If intTemplateType = 2 Then
                myTemplateItem.AuctionDescription = strMainDescription
                myTemplateItem.AuctionTitle = strItemTitle
                myTemplateItem.AdditionalInformation = strAdditionalInformation
                myTemplateItem.PaymentDetails = strPaymentInstructions
                myTemplateItem.ReturnsPolicy = strReturnsPolicy
                myTemplateItem.ListingType = cTemplates.TemplateListingType.MultiplePics
                myTemplateItem.MainText = strItemDescription

            ElseIf intTemplateType = 1 Then
                myTemplateItem.AuctionDescription = strAuctionDescription
                myTemplateItem.AuctionTitle = strItemTitle
                myTemplateItem.AdditionalInformation = strAdditionalInformation
                myTemplateItem.PaymentDetails = strPaymentInstructions
                myTemplateItem.ReturnsPolicy = strReturnsPolicy
                myTemplateItem.ListingType = cTemplates.TemplateListingType.MultipleItems
            End If
            ' For type 2, txtAuctionDescription takes the first template row's description and
            ' txtMainDescription takes the AuctionDescription column; for types 0 and 1 both stay
            ' empty.
            With MyAddItem
                .txtAdditionalInformation = strAdditionalInformation
                .txtAuctionDescription = strItemDescription
                .txtAuctionTitle = strItemTitle
                .txtMainDescription = strMainDescription
                .txtPaymentPolicy = strPaymentInstructions
                .txtReturnsPolicy = strReturnsPolicy
            End With
            ' Each slot with a filename adds six fields: local name, file name, remote name, 96,
            ' 96 and rotation, ending with a pipe. For example, Filename a.jpg with local name x,
            ' no remote name and Rotate 90 gives "x,a.jpg,,96,96,90|".
            Dim strPics As String = ""
            If MultiPics Is Nothing = False Then
                For intTempCount = 0 To MultiPics.Length - 1
                    If MultiPics(intTempCount).Filename Is Nothing = False AndAlso MultiPics(intTempCount).Filename.Length > 0 Then
                        strPics &= MultiPics(intTempCount).LocalFilename & ","
                        strPics &= MultiPics(intTempCount).Filename & ","
                        strPics &= MultiPics(intTempCount).RemoteFilename & ","
                        strPics &= "96,"
                        strPics &= "96,"
                        strPics &= (MultiPics(intTempCount).Rotate & "|")
                    End If
                Next
                ' Only set when MultiPics exists, which happens only on the templated paths; type
                ' 0 keeps the txtPictures value from Initialize.
                MyAddItem.txtPictures = strPics
            End If
        End If
        rs.Close()
        If MyAddItem.txtPictures.Length > 0 Then
            ' Saving depends only on a non-empty picture string. PrevItemID is narrowed with CInt
            ' here, so an id beyond Integer range raises an OverflowException.
            MyAddItem.saveListing(False, False, CInt(PrevItemID), False)
        End If
        ' Title and Cat1 are filled whenever a row was read; Cat2 is filled only when a secondary
        ' category is above zero.
        Return AddItemOut


    End Function


End Class
