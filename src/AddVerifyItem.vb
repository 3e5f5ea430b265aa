' Turns an AddItemType record into an eBay ItemType and then returns it, submits it through
' AddItemCall, or prices it through VerifyAddItemCall. Each of GetItem, AddItem and VerifyItem
' first runs FillItem to copy the record onto the shared Item field. A private call method then
' sets picture details, gallery type and hit counter before returning or sending that same object.
' Context must be assigned before any of them, because the call objects and the site checks in
' FillItem read it. Item is one instance kept between calls, so fields that FillItem sets only
' under a condition keep whatever an earlier call left there.
Imports eBay.Service.Util
Imports eBay.Service.Core
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports System.Threading
Public Class AddVerifyItem

    ''' <summary>
    ''' Input record that FillItem copies onto Item. Collections such as PaymentMethods,
    ''' ShippingDetails and ShipToLocations are assigned by reference, so later changes to Item's
    ''' lists also show in the caller's collections.
    ''' </summary>
    Public Structure AddItemType
        Public Currency As CurrencyCodeType
        Public Country As CountryCodeType
        Public PaymentMethods As BuyerPaymentMethodCodeTypeCollection
        Public RegionID As String
        Public Title As String
        Public SubTitle As String
        Public Description As String
        Public Quantity As Int32
        Public Location As String
        Public ListingDuration As String
        Public PrimaryCategory As String
        Public SecondaryCategory As String
        Public StartPrice As Double
        Public ReservePrice As Double
        Public BuyItNowPrice As Double
        Public EnhancementsBold As Boolean
        Public EnhancementsHighlight As Boolean
        Public ListingType As ListingTypeCodeType
        Public BestOfferEnabled As Boolean
        Public ListingEnhancements As ListingEnhancementsCodeTypeCollection
        Public ShippingOptions() As ShippingServiceType
        ''' <summary>
        ''' Becomes Item.ShippingDetails.ShippingServiceOptions, but only when UsedShipping.Domestic
        ''' or UsedShipping.Calculated is True.
        ''' </summary>
        Public ShippingDetails As ShippingServiceOptionsTypeCollection
        Public ShippingIntDetails As InternationalShippingServiceOptionsTypeCollection
        Public Insuranceoption As InsuranceOptionCodeType
        ''' <summary>
        ''' Copied into the domestic insurance fee AmountType with Currency as its currency; it is
        ''' ignored for calculated shipping.
        ''' </summary>
        Public InsuranceFee As Single
        Public InsuranceTotal As Single
        Public ShipToLocations As StringCollection
        Public IntInsuranceOption As InsuranceOptionCodeType
        Public IntInsuranceFee As Single
        Public IntInsuranceTotal As Single
        Public BestOfferDetails As BestOfferDetailsType
        Public PaypalEmailAddress As String
        Public BuyNowImmediate As Boolean
        Public ApplicationData As String
        ''' <summary>
        ''' When Nothing, the picture comes from the template selection (DescItems or SelectedPics).
        ''' Otherwise element 0 is rewritten in place to the rotated file's name, so the caller sees
        ''' the new path.
        ''' </summary>
        Public PictureList As StringCollection
        Public PhotoEnhancements As PhotoDisplayCodeType
        Public GalleryOption As Boolean
        Public GalleryFeatured As Boolean
        Public GalleryURL As String
        ''' <summary>
        ''' FillItem stores its dimensions in inches and its weights in lbs and oz. ShippingPackage
        ''' must be a member name of ShippingPackageCodeType.
        ''' </summary>
        Public CalcShipping As ctlShipping.CalcShippingType
        Public UsedShipping As ctlShipping.ShippingUsedType
        Public ErrorString As String
        ''' <summary>
        ''' Used only when greater than zero, and StoreCat2 is read only inside that case, so
        ''' StoreCat2 alone is ignored.
        ''' </summary>
        Public StoreCat1 As Long
        Public StoreCat2 As Long
        Public CharityDonate As Boolean
        Public CharityId As Long
        Public CharityPercentage As Integer
        Public returnsPolicy As ReturnPolicyType
        Public dispatchTimeMax As Integer
        Public privateListing As Boolean
        Public SKU As String 'not in ebay v13
        ''' <summary>
        ''' When True, Item.CrossBorderTrade gets a region chosen from Context.Site; see the end of
        ''' FillItem.
        ''' </summary>
        Public internationalVisibility As Boolean 'cross border trade
    End Structure

    Public Structure EnhancementsType
        Public GalleryOption As Boolean
        Public GalleryFeatured As Boolean
        Public HomePageFeatured As Boolean
        Public FeaturedPlus As Boolean
    End Structure

    ''' <summary>
    ''' Must be set before any public method runs. The call methods also overwrite its EPSServerUrl,
    ''' and that change stays for later calls.
    ''' </summary>
    Public Context As ApiContext
    ''' <summary>
    ''' Single request object shared by every method here; GetItem hands out this same instance
    ''' rather than a copy.
    ''' </summary>
    Dim Item As New ItemType
    ''' <summary>
    ''' Fills Item and returns it ready to send, without contacting the service; the result is
    ''' Nothing when GetItemCall catches an exception.
    ''' </summary>
    Public Function GetItem(ByVal ItemDetails As AddItemType) As ItemType
        FillItem(ItemDetails)
        Return GetItemCall(ItemDetails)
    End Function
    ''' <summary>
    ''' Finishes pictures, gallery type and hit counter on the shared Item and returns it; any
    ''' exception in these steps turns into a Nothing result.
    ''' </summary>
    Private Function GetItemCall(ByVal Itemdetails As AddItemType) As ItemType
        Dim ReturnItem As New ItemType
        Dim resultItem As ItemType
        Try
            ReturnItem.ItemID = ""

            Dim Call1 As New AddItemCall(Context)
            Dim PictureFile As String

            Call1.PictureFileList = New StringCollection

            ''-----
            If Itemdetails.PictureList Is Nothing Then
                ' Item.PictureDetails is created here when FillItem left none. An empty
                ' SelectedPics throws and GetItem returns Nothing.
                If Item.PictureDetails Is Nothing Then Item.PictureDetails = New PictureDetailsType
                ' Multiple-item templates take the gallery picture from the checked DescItems
                ' entry's uploaded name; all other templates use the first selected picture's
                ' remote name.
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    Dim i As Integer = GetCheckedGalleryItem(DescItems)
                    Item.PictureDetails.GalleryURL = DescItems(i).UploadedFilename
                Else
                    Item.PictureDetails.GalleryURL = SelectedPics(0).RemoteFilename
                End If
            Else
                ' The EPS server address is set on the shared Context, so it stays for every later
                ' call made with that Context.
                Context.EPSServerUrl = "http://msa-e1.ebay.com/ws/eBayISAPI.dll?EpsBasicApp&com.ebay.presentation.ForceXmlDownload=true"
                'rotate the first file
                Dim imageOld As Bitmap = Bitmap.FromFile(Itemdetails.PictureList(0))
                Dim RotatImage As New RotateImage
                Dim imageNew As Image = CType(imageOld.Clone, Image)

                ' With GalleryImageRotated the first picture is turned by DoRotate with 90.
                ' Otherwise the clone is simply re-saved under the new name.
                If GalleryImageRotated Then
                    imageOld.Dispose()
                    imageOld = RotatImage.DoRotate(imageNew, 90)
                End If
                imageNew = CType(imageOld.Clone, Image)
                imageOld.Dispose()
                ' For example, a_resized.jpg becomes a_resizedRotated.jpg. A path without _resized
                ' stays unchanged, and the save then overwrites the source, which works only
                ' because the source bitmap was already disposed.
                Itemdetails.PictureList(0) = Replace(Itemdetails.PictureList(0), "_resized", "_resizedRotated")
                imageNew.Save(Itemdetails.PictureList(0))
                'end rotate
                imageNew.Dispose()
                ''-----
                Dim pictureNumber As Integer = 1
                Dim pictureList As New StringCollection
                For Each PictureFile In Itemdetails.PictureList
                    Call1.PictureFileList.Add(PictureFile)
                    pictureList.Add(PictureFile)
                Next
            End If


            ''-----
            Item.ListingEnhancement = New ListingEnhancementsCodeTypeCollection
            ' The fresh collection is replaced at once by the caller's ListingEnhancements, which
            ' may be Nothing. The Bold/Highlight collection built in FillItem is not kept.
            Item.ListingEnhancement = Itemdetails.ListingEnhancements
            ' Gallery wins over Featured when both flags are set. FillItem creates PictureDetails
            ' whenever either flag is True, so it is present here.
            If Itemdetails.GalleryOption Or Itemdetails.GalleryFeatured Then
                Item.PictureDetails.GalleryTypeSpecified = True
                If Itemdetails.GalleryOption = True Then
                    Item.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                ElseIf Itemdetails.GalleryFeatured Then
                    Item.PictureDetails.GalleryType = GalleryTypeCodeType.Featured
                End If
            End If

            'set the counter
            Item.HitCounterSpecified = True
            Item.HitCounter = New HitCounterCodeType
            Item.HitCounter = HitCounterCodeType.BasicStyle


            ' Returns the field itself, so a later FillItem on this object changes the item the
            ' caller holds.
            resultItem = Item
        Catch ex As Exception
            ' Any failure, including an empty SelectedPics or a missing picture file, gives a
            ' Nothing result instead of an exception.
            ReturnItem = Nothing
            resultItem = ReturnItem
        End Try
        Return resultItem
    End Function

    ''' <summary>
    ''' FillItem runs outside any Try, so its exceptions (for example a bad ShippingPackage name)
    ''' reach the caller; errors after it come back in ErrorString.
    ''' </summary>
    Public Function AddItem(ByVal ItemDetails As AddItemType) As AddItemOut
        FillItem(ItemDetails)

        Return AddItemCall(ItemDetails)
    End Function

    ''' <summary>
    ''' Same order as AddItem: FillItem throws to the caller, and VerifyItemCall reports errors
    ''' through ErrorString.
    ''' </summary>
    Public Function VerifyItem(ByVal ItemDetails As AddItemType) As AddItemOut
        FillItem(ItemDetails)

        Return VerifyItemCall(ItemDetails)
    End Function

    ''' <summary>
    ''' Result of AddItem and VerifyItem. ItemID stays empty and Fee stays 0 unless the service call
    ''' succeeds, and Fee holds only the ListingFee entry.
    ''' </summary>
    Public Structure AddItemOut
        Public ItemID As String
        Public Fee As Double
        Public ErrorString As String
        Public FeeCollection As FeeTypeCollection
        Public Title As String
        Public Cat1 As String
        Public Cat2 As String
        Public Pictures() As String
    End Structure

    ''' <summary>
    ''' Caller-side description of one shipping option, turned into a ShippingServiceOptionsType by
    ''' AddShippingType.
    ''' </summary>
    Public Structure ShippingServiceType
        Public ShippingServiceCost As Double
        Public ShippingService As ShippingServiceCodeType
        Public Currency As CurrencyCodeType
        Public ShippingServicePriority As Integer
    End Structure

    ''' <summary>
    ''' Appends one option to Item.ShippingDetails.ShippingServiceOptions. FillItem must already
    ''' have created ShippingDetails (Domestic or Calculated), and the list is the caller's
    ''' ShippingDetails collection, so that collection grows too.
    ''' </summary>
    Public Sub AddShippingType(ByVal ShippingService As ShippingServiceType)

        Dim ShippingTypeTemp(1) As ShippingServiceOptionsType
        ShippingTypeTemp(1) = New ShippingServiceOptionsType
        ShippingTypeTemp(1).ShippingServiceCost = New AmountType
        ShippingTypeTemp(1).ShippingServiceCost.currencyID = ShippingService.Currency
        ShippingTypeTemp(1).ShippingServiceCost.Value = ShippingService.ShippingServiceCost
        ShippingTypeTemp(1).ShippingService = CInt(ShippingService.ShippingService)
        ' A priority of 0 or less leaves the option's priority at its default.
        If ShippingService.ShippingServicePriority > 0 Then
            ShippingTypeTemp(1).ShippingServicePriority = ShippingService.ShippingServicePriority
        End If
        Item.ShippingDetails.ShippingServiceOptions.Add(ShippingTypeTemp(1))

    End Sub

    ''' <summary>
    ''' Copies the record onto the shared Item. Each value assigned here wins over anything from an
    ''' earlier call, while the conditional blocks leave old values in place when their condition is
    ''' false.
    ''' </summary>
    Private Sub FillItem(ByVal ItemDetails As AddItemType)
        Item.ReturnPolicy = ItemDetails.returnsPolicy
        Item.DispatchTimeMax = ItemDetails.dispatchTimeMax
        Item.Currency = ItemDetails.Currency
        Item.Country = ItemDetails.Country
        Item.PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
        Item.PaymentMethods = ItemDetails.PaymentMethods
        Item.RegionID = ItemDetails.RegionID
        Item.Title = ItemDetails.Title
        ' VB treats Nothing as equal to "", so both an empty and a missing subtitle leave
        ' Item.SubTitle untouched.
        If ItemDetails.SubTitle <> "" Then
            Item.SubTitle = ItemDetails.SubTitle
        End If

        If (ItemDetails.StoreCat1 > 0) Then
            Item.Storefront = New Soap.StorefrontType()
            Item.Storefront.StoreCategoryID = ItemDetails.StoreCat1

            If (ItemDetails.StoreCat2 > 0) Then
                Item.Storefront.StoreCategory2ID = ItemDetails.StoreCat2
            End If
        End If

        ' Charity is cleared when not donating, so one call's charity settings never carry into
        ' the next.
        If (ItemDetails.CharityDonate) Then
            Item.Charity = New Soap.CharityType()
            Item.Charity.CharityListing = True
            Item.Charity.CharityID = ItemDetails.CharityId
            Item.Charity.DonationPercent = ItemDetails.CharityPercentage
        Else
            Item.Charity = Nothing
        End If

        Item.Description = ItemDetails.Description
        Item.Quantity = ItemDetails.Quantity
        Item.Location = ItemDetails.Location
        Item.ListingDuration = ItemDetails.ListingDuration
        Item.PrimaryCategory = New CategoryType
        Item.PrimaryCategory.CategoryID = ItemDetails.PrimaryCategory
        ' Only positive prices are sent. For example, StartPrice 0 with BuyItNowPrice 20 sets only
        ' BuyItNowPrice, in Currency.
        If ItemDetails.StartPrice > 0 Then
            Item.StartPrice = New AmountType
            Item.StartPrice.currencyID = ItemDetails.Currency
            Item.StartPrice.Value = ItemDetails.StartPrice
        End If
        If ItemDetails.ReservePrice > 0 Then
            Item.ReservePrice = New AmountType
            Item.ReservePrice.currencyID = ItemDetails.Currency
            Item.ReservePrice.Value = ItemDetails.ReservePrice
        End If
        If ItemDetails.BuyItNowPrice > 0 Then
            Item.BuyItNowPrice = New AmountType
            Item.BuyItNowPrice.currencyID = ItemDetails.Currency
            Item.BuyItNowPrice.Value = ItemDetails.BuyItNowPrice
        End If
        ' Collects Bold and Highlight. The call methods later replace Item.ListingEnhancement with
        ' the caller's own collection.
        Dim ListingEnhancements As New ListingEnhancementsCodeTypeCollection
        If ItemDetails.EnhancementsBold Then ListingEnhancements.Add(ListingEnhancementsCodeType.BoldTitle)
        If ItemDetails.EnhancementsHighlight Then ListingEnhancements.Add(ListingEnhancementsCodeType.Highlight)

        'Gallery option
        If ItemDetails.GalleryFeatured Or ItemDetails.GalleryOption Then
            Item.PictureDetails = New PictureDetailsType
            If ItemDetails.GalleryFeatured Then Item.PictureDetails.GalleryType = GalleryTypeCodeType.Featured
            If ItemDetails.GalleryOption Then Item.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
        End If


        Item.ListingType = ItemDetails.ListingType

        If ItemDetails.BestOfferEnabled Then
            Item.BestOfferDetails = New BestOfferDetailsType()
            Item.BestOfferDetails.BestOfferEnabled = ItemDetails.BestOfferEnabled
        End If

        If ListingEnhancements.Count > 0 Then Item.ListingEnhancement = ListingEnhancements

        'start shipping amounts
        If ItemDetails.UsedShipping.Domestic = True Then
            Item.ShippingDetails = New ShippingDetailsType
            Item.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
            Item.ShippingDetails.ShippingServiceOptions = ItemDetails.ShippingDetails
            Item.ShippingDetails.InsuranceOption = ItemDetails.Insuranceoption
            Item.ShippingDetails.InsuranceFee = New AmountType
            Item.ShippingDetails.InsuranceFee.Value = ItemDetails.InsuranceFee
            Item.ShippingDetails.InsuranceFee.currencyID = ItemDetails.Currency
        End If
        If ItemDetails.UsedShipping.Calculated = True Then
            Item.ShippingDetails = New ShippingDetailsType
            Item.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
            'start calc
            Item.ShippingDetails.InsuranceOptionSpecified = False
            Item.ShippingDetails.InsuranceOption = InsuranceOptionCodeType.NotOffered
            Item.ShippingDetails.ShippingType = ShippingTypeCodeType.Calculated
            Item.ShippingDetails.CalculatedShippingRate = New CalculatedShippingRateType
            Item.ShippingDetails.CalculatedShippingRate.OriginatingPostalCode = ItemDetails.CalcShipping.OriginatingPostalCode
            Item.ShippingDetails.CalculatedShippingRate.PackageDepth = New MeasureType
            Item.ShippingDetails.CalculatedShippingRate.PackageLength = New MeasureType
            Item.ShippingDetails.CalculatedShippingRate.PackageWidth = New MeasureType
            Item.ShippingDetails.CalculatedShippingRate.PackageDepth.unit = "in"
            Item.ShippingDetails.CalculatedShippingRate.PackageLength.unit = "in"
            Item.ShippingDetails.CalculatedShippingRate.PackageWidth.unit = "in"
            Item.ShippingDetails.CalculatedShippingRate.PackageDepth.Value = ItemDetails.CalcShipping.PackageDepth
            Item.ShippingDetails.CalculatedShippingRate.PackageLength.Value = ItemDetails.CalcShipping.PackageLength
            Item.ShippingDetails.CalculatedShippingRate.PackageWidth.Value = ItemDetails.CalcShipping.PackageWidth
            Item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts = New AmountType
            Item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.Value = ItemDetails.CalcShipping.PackagingHandlingCosts
            ' The handling cost takes its currency from the site information, not from the
            ' record's Currency.
            Item.ShippingDetails.CalculatedShippingRate.PackagingHandlingCosts.currencyID = mSiteInfo.CurrencyCode
            Item.ShippingDetails.CalculatedShippingRate.ShippingIrregular = ItemDetails.CalcShipping.ShippingIrregular
            Item.ShippingDetails.CalculatedShippingRate.ShippingIrregularSpecified = True
            ' Enum.Parse is case-sensitive and throws on an unknown or Nothing name. The exception
            ' leaves AddItem or VerifyItem uncaught.
            Item.ShippingDetails.CalculatedShippingRate.ShippingPackage =
                System.Enum.Parse(GetType(ShippingPackageCodeType), ItemDetails.CalcShipping.ShippingPackage)
            Item.ShippingDetails.CalculatedShippingRate.ShippingPackageSpecified = True
            Item.ShippingDetails.CalculatedShippingRate.WeightMajor = New MeasureType
            Item.ShippingDetails.CalculatedShippingRate.WeightMinor = New MeasureType
            Item.ShippingDetails.CalculatedShippingRate.WeightMajor.Value = ItemDetails.CalcShipping.WeightMajor
            Item.ShippingDetails.CalculatedShippingRate.WeightMinor.Value = ItemDetails.CalcShipping.WeightMinor
            Item.ShippingDetails.CalculatedShippingRate.WeightMajor.unit = "lbs"
            Item.ShippingDetails.CalculatedShippingRate.WeightMinor.unit = "oz"
            'end calc
            'start normal
            Item.ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
            ' Calculated shipping reuses the same option list as domestic shipping, again by
            ' reference.
            Item.ShippingDetails.ShippingServiceOptions = ItemDetails.ShippingDetails
        End If

        Item.ShipToLocations = New StringCollection
        Item.ShipToLocations = ItemDetails.ShipToLocations

        ' This replaces the object from the BestOfferEnabled block above on every call, so the
        ' flag is always sent, True or False.
        Item.BestOfferDetails = New BestOfferDetailsType
        Item.BestOfferDetails.BestOfferEnabled = ItemDetails.BestOfferEnabled

        'paypal stuff
        Item.PayPalEmailAddress = ItemDetails.PaypalEmailAddress
        Item.AutoPay = False
        If ItemDetails.BuyNowImmediate Then
            ' AutoPay is cleared above and set to True only here.
            If ImmediatePaymentPossible() Then Item.AutoPay = True
        End If

        Item.ApplicationData = ItemDetails.ApplicationData

        ' An empty string still creates a secondary category with an empty ID; only Nothing skips
        ' it.
        If Not ItemDetails.SecondaryCategory Is Nothing Then
            Item.SecondaryCategory = New CategoryType
            Item.SecondaryCategory.CategoryID = ItemDetails.SecondaryCategory
        End If

        Item.PrivateListing = ItemDetails.privateListing
        ' Marked as specified so that a False value is also sent.
        Item.PrivateListingSpecified = True

        'cross border trade
        If ItemDetails.internationalVisibility Then Item.CrossBorderTrade = New StringCollection
        ' The region named is the one across the border from the listing's site.
        If ItemDetails.internationalVisibility And (Context.Site = SiteCodeType.UK Or Context.Site = SiteCodeType.Ireland) Then Item.CrossBorderTrade.Add("North America")
        If ItemDetails.internationalVisibility And (Context.Site = SiteCodeType.US Or Context.Site = SiteCodeType.Canada) Then Item.CrossBorderTrade.Add("UK")

    End Sub

    ''' <summary>
    ''' Prices the listing with VerifyAddItemCall on mSiteInfo's site without uploading any picture,
    ''' and reports the listing fee or an error message.
    ''' </summary>
    Private Function VerifyItemCall(ByVal itemdetails As AddItemType) As AddItemOut
        Dim temp As New AddItemOut
        temp.ErrorString = ""
        Try
            temp.ItemID = ""
            temp.Fee = 0

            Dim VerifyCall As New VerifyAddItemCall(Context)
            VerifyCall.Site = mSiteInfo.SiteCode
            VerifyCall.PictureFileList = New StringCollection
            Dim PictureList As New StringCollection
            Context.EPSServerUrl = "https://api.ebay.com/ws/api.dll"
            Dim PictureNumber As Integer = 1

            'reset listing enhancements
            Item.ListingEnhancement = New ListingEnhancementsCodeTypeCollection
            Item.ListingEnhancement = itemdetails.ListingEnhancements

            ' PictureDetails is rebuilt on each verify, so the gallery type comes only from the
            ' current flags.
            Item.PictureDetails = New PictureDetailsType
            If itemdetails.GalleryOption Or itemdetails.GalleryFeatured Then
                Item.PictureDetails.GalleryTypeSpecified = True
                If itemdetails.GalleryOption = True Then
                    Item.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                ElseIf itemdetails.GalleryFeatured Then
                    Item.PictureDetails.GalleryType = GalleryTypeCodeType.Featured
                End If
            End If

            If itemdetails.PictureList Is Nothing Then
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    Dim i As Integer = GetCheckedGalleryItem(DescItems)
                    Item.PictureDetails.GalleryURL = DescItems(i).UploadedFilename
                Else
                    ' Outside multiple-item templates, a gallery URL is set only when
                    ' GalleryOption is True; GalleryFeatured alone sets none.
                    If itemdetails.GalleryOption Then
                        Item.PictureDetails.GalleryURL = SelectedPics(0).RemoteFilename
                    End If
                End If
            Else
                ' PictureURL gets one address per local file from a fixed pattern with a counter.
                ' Three files give the numbers 1, 2 and 3, and the first address becomes
                ' GalleryURL; the timeout is 30 seconds.
                For Each PictureFile As String In itemdetails.PictureList
                    VerifyCall.Timeout = 30000
                    VerifyCall.PictureFileList.Add(PictureFile)
                    PictureList.Add("http://i2.ebayimg.com/abc/M28/dummy" & PictureNumber.ToString & ".jpg")
                    PictureNumber += 1
                Next
                'set item picturedetailsType
                Item.PictureDetails.PictureURL = New StringCollection
                Item.PictureDetails.PictureURL = PictureList
                ' An empty PictureList makes this index throw; the Catch below turns it into
                ' ErrorString.
                Item.PictureDetails.GalleryURL = PictureList(0)
            End If
            'end create pictures
            If My.Computer.Network.IsAvailable Then
                Dim FeeCollection2 As FeeTypeCollection = VerifyCall.VerifyAddItem(Item)
                Dim FeeTemp1 As FeeType
                ' Fee takes the value of the last entry named ListingFee and stays 0 if none
                ' exists; all fees remain in FeeCollection.
                For Each FeeTemp1 In FeeCollection2
                    If FeeTemp1.Name = "ListingFee" Then temp.Fee = FeeTemp1.Fee.Value
                Next
                temp.FeeCollection = FeeCollection2
            Else
                temp.FeeCollection = Nothing
                temp.ErrorString = "Network is not available."
            End If
            Return temp
        Catch ex As Exception
            ' Fee and ItemID keep the values they had when the exception occurred.
            temp.ErrorString = ex.Message
            Return temp
        End Try

    End Function

    ''' <summary>
    ''' Uploads the pictures, finishes Item and submits it with AddItemCall, retrying the submit
    ''' once. It returns the new ItemID and listing fee, or an error message.
    ''' </summary>
    Private Function AddItemCall(ByVal Itemdetails As AddItemType) As AddItemOut
        Dim temp As New AddItemOut
        temp.ErrorString = ""
        Try
            temp.ItemID = ""
            temp.Fee = 0
            Dim Call1 As New AddItemCall(Context)
            Dim PictureFile As String

            Call1.PictureFileList = New StringCollection

            If Itemdetails.PictureList Is Nothing Then
                Dim photoPath As String = ""
                Dim photoRotate As Integer = 0
                ' Only the MultipleItems and MultiplePics templates supply a photo. Any other
                ' template leaves photoPath empty, and then no picture is uploaded.
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    Dim i As Integer = GetCheckedGalleryItem(DescItems)
                    photoPath = DescItems(i).LocalFilename 'for some reason local filename is coming from descItems
                    photoRotate = DescItems(i).ImageRotated
                ElseIf TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    photoPath = SelectedPics(0).LocalFilename
                    photoRotate = SelectedPics(0).Rotate
                End If
                Dim remotePath As String
                Item.PictureDetails = New PictureDetailsType
                Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None

                ' The rotation amount from the selection goes straight to DoRotate; 0 means the
                ' local file is uploaded as it is.
                If photoRotate > 0 Then
                    'rotate the first file
                    Dim imageOld As Bitmap = Bitmap.FromFile(photoPath)
                    Dim RotatImage As New RotateImage
                    Dim imageNew As Image = CType(imageOld.Clone, Image)
                    imageOld.Dispose()
                    imageOld = RotatImage.DoRotate(imageNew, photoRotate)

                    imageNew = CType(imageOld.Clone, Image)
                    imageOld.Dispose()
                    photoPath = Replace(photoPath, "_resized", "_resizedRotated")

                    'make sure that the file is not locked
                    If IO.File.Exists(photoPath) Then
                        Kill(photoPath)
                    End If

                    imageNew.Save(photoPath, Imaging.ImageFormat.Jpeg)

                    imageNew.Dispose()
                    'end rotate
                End If
                ' The single uploaded address becomes the only PictureURL, on a freshly created
                ' PictureDetails.
                If photoPath <> "" Then
                    cEPSPictures.Context = Context
                    remotePath = cEPSPictures.SendFile(photoPath)
                    Item.PictureDetails = New PictureDetailsType
                    Item.PictureDetails.PictureURL = New Soap.StringCollection
                    Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
                    Item.PictureDetails.PictureURL.Add(remotePath)
                End If
            Else

                ' Same rotate-and-rename of the first file as in GetItemCall, after which every
                ' path in PictureList, including the renamed first one, is uploaded.
                Context.EPSServerUrl = "https://api.ebay.com/ws/api.dll"
                Dim imageOld As Bitmap = Bitmap.FromFile(Itemdetails.PictureList(0))
                Dim RotatImage As New RotateImage
                Dim imageNew As Image = CType(imageOld.Clone, Image)

                If GalleryImageRotated Then
                    imageOld.Dispose()
                    imageOld = RotatImage.DoRotate(imageNew, 90)
                End If
                imageNew = CType(imageOld.Clone, Image)
                imageOld.Dispose()
                Itemdetails.PictureList(0) = Replace(Itemdetails.PictureList(0), "_resized", "_resizedRotated")
                imageNew.Save(Itemdetails.PictureList(0))
                'end rotate
                imageNew.Dispose()
                Dim pictureNumber As Integer = 1
                Dim pictureList As New StringCollection
                Call1.PictureFileList = New StringCollection
                Dim remotePath As String
                Item.PictureDetails = New PictureDetailsType
                Item.PictureDetails.PhotoDisplay = PhotoDisplayCodeType.None
                ' Remote addresses are collected in list order, so the first local file becomes
                ' the first PictureURL.
                For Each PictureFile In Itemdetails.PictureList

                    remotePath = cEPSPictures.uploadPictures(PictureFile)

                    Call1.PictureFileList.Add(PictureFile)
                    pictureList.Add(remotePath)
                Next
                'set item picturedetailsType
                Item.PictureDetails = New PictureDetailsType
                Item.PictureDetails.PictureURL = New Soap.StringCollection
                For Each picture As String In pictureList
                    Item.PictureDetails.PictureURL.Add(picture)
                Next
            End If

            Item.ListingEnhancement = New ListingEnhancementsCodeTypeCollection
            Item.ListingEnhancement = Itemdetails.ListingEnhancements
            ' PictureDetails exists on both branches above, so setting the gallery type cannot hit
            ' Nothing.
            If Itemdetails.GalleryOption Or Itemdetails.GalleryFeatured Then
                Item.PictureDetails.GalleryTypeSpecified = True
                If Itemdetails.GalleryOption = True Then
                    Item.PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                ElseIf Itemdetails.GalleryFeatured Then
                    Item.PictureDetails.GalleryType = GalleryTypeCodeType.Featured
                End If
            End If

            'set the counter
            Item.HitCounterSpecified = True
            Item.HitCounter = New HitCounterCodeType
            Item.HitCounter = HitCounterCodeType.BasicStyle


            ' The long timeout is 360 seconds.
            Call1.Timeout = 360000 '360 seconds

            ' The first failure is retried once with the same Item. For example, fail then succeed
            ' continues normally, while fail then fail returns the second exception's message.
            Dim RetryCount As Integer = 0
            Dim FeeCollection As FeeTypeCollection
            Do
                Try

                    FeeCollection = Call1.AddItem(Item)
                    Exit Do
                Catch ex As Exception
                    If RetryCount < 1 Then
                        RetryCount = RetryCount + 1
                    Else
                        temp.ErrorString = ex.Message
                        Return temp
                    End If
                End Try
            Loop
            ' ItemID is read back from Item after the call rather than from the returned fees.
            temp.ItemID = Item.ItemID
            Dim FeeTemp As FeeType
            ' Same rule as in VerifyItemCall: Fee is the last ListingFee entry, or 0 if none.
            For Each FeeTemp In FeeCollection
                If FeeTemp.Name = "ListingFee" Then temp.Fee = FeeTemp.Fee.Value
            Next
            Return temp
        Catch ex As Exception

            ' Failures in picture loading, rotation or upload arrive here, with ItemID still
            ' empty.
            temp.ErrorString = ex.Message
            Return temp

        End Try

    End Function


#Region "Immediate Payment"
    ''' <summary>
    ''' Returns True in every case, so AutoPay depends only on BuyNowImmediate.
    ''' </summary>
    Private Function ImmediatePaymentPossible() As Boolean
        Return True
    End Function
#End Region

End Class
