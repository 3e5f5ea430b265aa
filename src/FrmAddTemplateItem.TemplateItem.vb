' Builds the item listing for this form from its controls, from template HTML and from form
' fields, then verifies it and stores it. A click on the store button checks the listing and calls
' FillTemplateInfo. It then calls FillItemDetails, which reads the controls along with fields such
' as TemplateItem, DescItems, SelectedPics, GalleryURL, ModArray and OriginatingPostcode. The
' result goes to AddVerifyItem.VerifyItem when the network is up, and then to AddItemToDB. The
' category combo handlers write the category ids into txtCategory and txtCategory2, and
' FillItemDetails later parses those text boxes. The two AddTemplateItem overloads share the
' GalleryIndex field and fill the placeholders of a template.
Imports eBay.Service.Call
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Imports Ionic.Zip
Imports System.Web
Partial Public Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

#Region " Add Item Code "

    ''' <summary>
    ''' Walks through html and returns the first element named SrchBit whose markup holds
    ''' {MAIN_IMAGE_FILENAME}. It returns "" when no such element exists and Nothing when an
    ''' exception is shown.
    ''' </summary>
    Private Function GetReplaceSection(ByVal html As String, ByVal SrchBit As String, ByVal InsertString As String) As String
        Try
            Dim bit As String
            Dim bit2 As String = ""
            Dim i As Integer

            bit = html
            bit2 = html


            Do While 3 = 3
                If InStr(bit, "<" & SrchBit.ToLower) = 0 Then
                    Return ""
                End If
                ' Only the lower-case form of the tag name is searched, and each pass starts from
                ' the text left after the previous element's closing tag.
                bit = Mid(bit, InStr(bit, "<" & SrchBit.ToLower))
                ' The section ends at the first closing tag after the opening, with one extra
                ' character for the closing ">". For "<div>a</div>", "</div" is found at 7, so Mid
                ' takes 7 + 5 = 12 characters, which is the whole element.
                bit = Mid(bit, 1, InStr(bit, "</" & SrchBit.ToLower) + ("</" & SrchBit).Length)
                ' bit2 keeps the text after that closing tag; in the example it starts at 7 + 5 +
                ' 1 = 13, just past the ">". That text is searched on the next pass.
                bit2 = Mid(bit2, InStr(bit2, "</" & SrchBit.ToLower) + ("</" & SrchBit).Length + 1)

                ' The loop's only way out with a section is this check; when no element has the
                ' placeholder, the opening-tag test at the top returns "".
                If InStr(bit, "{MAIN_IMAGE_FILENAME}") Then Exit Do
                If InStr(bit, "<" & SrchBit.ToLower) = 0 Then Return ""
                bit = bit2
            Loop

            Return bit


        Catch ex As Exception
            ' After the message the function falls through and returns Nothing, not "".
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - GetReplaceSection", MsgBox2.MsgType.ProgramError)
        End Try
    End Function
    ''' <summary>
    ''' Fills a template passed in by the caller with the form's title, description, policy texts
    ''' and image data, and returns the finished HTML. It returns "" when DescRItems is Nothing and
    ''' Nothing after a shown exception.
    ''' </summary>
    Private Function AddTemplateItem(ByVal DescRItems() As cTemplates.DescItemsType, ByVal TemplateString As String, Optional ByVal live As Boolean = True) As String
        Try

            If DescRItems Is Nothing Then
                Return ""
            End If
            Dim s As String
            Dim mainhtml As String = TemplateString
            Dim Path As String = "http://www.listinghost.example/UploadDownloadService/Upload/"
            Dim i As Integer
            Dim repeatsection As String
            Dim out As String
            Dim Imagesection As String = ""

            ' Each item needs an UploadedFilename before the placeholders are filled; when live is
            ' False, every handled item gets the same fixed image URL instead of an upload.
            If live = True Then

                SendAllImagesToHost(DescRItems)
            Else
                ' The loop runs to UBound - 1, as does the repeat loop below. With a four-element
                ' array (UBound 3), indices 0, 1 and 2 are handled and index 3 is left out.
                For i = 0 To UBound(DescRItems) - 1
                    DescRItems(i).UploadedFilename = "http://www.listinghost.example/images/boxes.png"

                Next
            End If


            ' ReplaceBracketed's result is not assigned, so these substitutions rely on it
            ' changing the string argument in place.
            ReplaceBracketed(mainhtml, "{AUCTION_TITLE}", TxtTitle.Text)
            ReplaceBracketed(mainhtml, "{MAIN_DESCRIPTION}", txtAuctionDescription.Text)
            ' GalleryIndex is a form field set here and then used as an index into DescRItems, so
            ' the checked gallery item must be one of its indices.
            GalleryIndex = GetCheckedGalleryItem()
            ReplaceBracketed(mainhtml, "{MAIN_IMAGE_FILENAME}", DescRItems(GalleryIndex).UploadedFilename)
            ' An empty policy box removes that policy's part of the template through DeleteBit,
            ' which takes the key without braces; otherwise the placeholder is filled with the
            ' text.
            If txtPayment.Text = "" Then
                DeleteBit(mainhtml, "PAYMENT_POLICY")
            Else
                ReplaceBracketed(mainhtml, "{PAYMENT_POLICY}", txtPayment.Text)

            End If
            If txtReturns.Text = "" Then
                DeleteBit(mainhtml, "RETURNS_POLICY")
            Else
                ReplaceBracketed(mainhtml, "{RETURNS_POLICY}", txtReturns.Text)

            End If
            If txtAdditionalInformation.Text = "" Then
                DeleteBit(mainhtml, "ADDITIONAL_INFORMATION")
            Else
                ReplaceBracketed(mainhtml, "{ADDITIONAL_INFORMATION}", txtAdditionalInformation.Text)
            End If
            ' The repeat section is taken after the main placeholders are filled, so any main
            ' placeholder inside it is already replaced in every copy.
            repeatsection = GetRepeatSection(mainhtml)
            out = ""
            Imagesection = ""
            ' Each item gets its own copy of the repeat section with its title, description and
            ' image URL filled in, and the copies are joined in array order.
            For i = 0 To UBound(DescRItems) - 1
                out = repeatsection
                ReplaceBracketed(out, "{IMAGE_TITLE}", DescRItems(i).Title)
                ReplaceBracketed(out, "{IMAGE_DESCRIPTION}", DescRItems(i).Description)
                ReplaceBracketed(out, "{IMAGE_FILENAME}", DescRItems(i).UploadedFilename)
                Imagesection &= out

            Next

            ' All joined copies go into the single {REPEATED_SECTION} placeholder. When no items
            ' are handled, the placeholder becomes "".
            ReplaceBracketed(mainhtml, "{REPEATED_SECTION}", Imagesection)
            Return mainhtml


        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - AddTemplateItem1", MsgBox2.MsgType.ProgramError)
        End Try
    End Function
    ''' <summary>
    ''' Works like the overload above, except that the template text is loaded from cTemplates by
    ''' the MainTemplateId field instead of being passed in.
    ''' </summary>
    Private Function AddTemplateItem(ByVal DescRItems() As cTemplates.DescItemsType, Optional ByVal live As Boolean = True) As String

        Try

            If DescRItems Is Nothing Then
                Return ""
            End If
            Dim s As String
            Dim mainhtml As String
            Dim tI As New cTemplates
            Dim i As Integer
            Dim TemplateString As String
            Dim repeatsection As String
            Dim out As String
            Dim Imagesection As String = ""

            ' The template is fetched before any image work, so a failing lookup reaches the Catch
            ' before images are sent to the host.
            TemplateString = tI.GetTemplateString(MainTemplateId)
            Dim Path As String = "http://www.listinghost.example/UploadDownloadService/Upload/"

            If live = True Then
                SendAllImagesToHost(DescRItems)
            Else
                For i = 0 To UBound(DescRItems) - 1
                    DescRItems(i).UploadedFilename = "http://www.listinghost.example/images/boxes.png"
                Next
            End If

            ReplaceBracketed(TemplateString, "{AUCTION_TITLE}", TxtTitle.Text)
            ReplaceBracketed(TemplateString, "{MAIN_DESCRIPTION}", txtAuctionDescription.Text)
            ' As in the other overload, GalleryIndex chooses which item's URL fills
            ' {MAIN_IMAGE_FILENAME}.
            GalleryIndex = GetCheckedGalleryItem()
            ReplaceBracketed(TemplateString, "{MAIN_IMAGE_FILENAME}", DescRItems(GalleryIndex).UploadedFilename)
            If txtPayment.Text = "" Then
                DeleteBit(TemplateString, "PAYMENT_POLICY")
            Else
                ReplaceBracketed(TemplateString, "{PAYMENT_POLICY}", txtPayment.Text)
            End If

            If txtReturns.Text = "" Then
                DeleteBit(TemplateString, "RETURNS_POLICY")
            Else
                ReplaceBracketed(TemplateString, "{RETURNS_POLICY}", txtReturns.Text)

            End If

            If txtAdditionalInformation.Text = "" Then
                DeleteBit(TemplateString, "ADDITIONAL_INFORMATION")
            Else
                ReplaceBracketed(TemplateString, "{ADDITIONAL_INFORMATION}", txtAdditionalInformation.Text)
            End If

            ' The repeat section is taken from the partly filled template, so main placeholders
            ' inside it are already replaced.
            repeatsection = GetRepeatSection(TemplateString)
            out = ""
            Imagesection = ""
            For i = 0 To UBound(DescRItems) - 1
                out = repeatsection
                ReplaceBracketed(out, "{IMAGE_TITLE}", DescRItems(i).Title)
                ReplaceBracketed(out, "{IMAGE_DESCRIPTION}", DescRItems(i).Description)
                ReplaceBracketed(out, "{IMAGE_FILENAME}", DescRItems(i).UploadedFilename)
                Imagesection &= out

            Next

            ReplaceBracketed(TemplateString, "{REPEATED_SECTION}", Imagesection)
            Return TemplateString


        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - AddTemplateItem2", MsgBox2.MsgType.ProgramError)
        End Try
    End Function
    ''' <summary>
    ''' Copies the form's state into an AddItemType for verifying or storing. Live and Prep are
    ''' passed only to the cTemplates builders.
    ''' </summary>
    Private Function FillItemDetails(ByVal Live As Boolean, Optional ByVal Prep As Boolean = False) As AddVerifyItem.AddItemType
        Dim Item As AddVerifyItem.AddItemType
        Try

            Dim r As New cReturnsPolicy
            Dim P As ReturnPolicyType = r.GetMyPolicy
            Dim insurance As Double

            ' AddItemType is filled field by field without New, so it is a value type. A failure
            ' anywhere below leads the caller to receive a default item whose Title is Nothing.
            Item.returnsPolicy = P
            Item.dispatchTimeMax = r.getMaxShippingTime
            Dim s As String
            Dim listingenh As ListingEnhancementsCodeTypeCollection

            Item.Currency = mSiteInfo.CurrencyCode
            Item.Country = mSiteInfo.CountryCode


            Item.PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
            If chkPaypal.Checked = True Then Item.PaymentMethods.Add(BuyerPaymentMethodCodeType.PayPal)
            If chkPersonalCheque.Checked = True Then Item.PaymentMethods.Add(BuyerPaymentMethodCodeType.PersonalCheck)
            ' The postal order box maps to the MOCC payment code.
            If chkPostalorder.Checked = True Then Item.PaymentMethods.Add(BuyerPaymentMethodCodeType.MOCC)
            If chkOther.Checked = True Then Item.PaymentMethods.Add(BuyerPaymentMethodCodeType.Other)
            If chkCreditCards.Checked = True Then Item.PaymentMethods.Add(BuyerPaymentMethodCodeType.CCAccepted)
            If chkEscrow.Checked = True Then Item.PaymentMethods.Add(BuyerPaymentMethodCodeType.Escrow)


            Item.RegionID = "0"

            Item.Title = TxtTitle.Text
            ' Subtitle is set only when text is present, so an empty box leaves the field at its
            ' default.
            If TxtSubtitle.Text <> "" Then Item.SubTitle = (TxtSubtitle.Text)

            Item.StoreCat1 = StoreCatId1
            Item.StoreCat2 = StoreCatId2
            Item.CharityDonate = chkCharityDonate.Checked
            ' Charity id and percentage are read from the combos only when donating is checked;
            ' with no combo selection, SelectedItem is Nothing and the read fails into the Catch.
            If chkCharityDonate.Checked = True Then

                Item.CharityId = cboCharityName.SelectedItem.itemdata
                Item.CharityPercentage = cboCharityPercentage.SelectedItem.itemdata
            End If

            ' The editor's HTML is copied into txtDescription first, because that text box is the
            ' description for listings that use neither template type.
            txtDescription.Text = HtmlEdit.InnerHtml
            Dim tM As New cTemplates

            ' Template listings build the description with cTemplates from the last template's
            ' HTML, using DescItems for multiple items and SelectedPics for multiple pictures.
            If TemplateItem = DalriRa.cTemplates.TemplateListingType.MultipleItems Then
                Item.Description = tM.AddTemplateItemMultiItems(TemplateItemTitles, DescItems, LastTemplate.TemplateString, Prep, Live)
            ElseIf TemplateItem = DalriRa.cTemplates.TemplateListingType.MultiplePics Then
                Item.Description = tM.AddTemplateItemMultiPics(TemplateItemTitles, SelectedPics, LastTemplate.TemplateString, Prep, Live)
            Else
                Item.Description = txtDescription.Text
            End If

            ' NumberStyles.None accepts digits only, so "3" parses, while "-1", " 3" or "1,000"
            ' throws and ends the fill in the Catch.
            Item.Quantity = Integer.Parse(TxtQuantity.Text, System.Globalization.NumberStyles.None)
            Item.Location = TxtLocation.Text
            Item.ListingDuration = getListingDurationFromDays(CboDuration.SelectedItem.ToString)
            Item.PrimaryCategory = CLng(txtCategory.Text)

            If TxtStartPrice.Text.Length > 0 Then Item.StartPrice = Convert.ToDouble(TxtStartPrice.Text)
            If TxtReservePrice.Visible = True And TxtReservePrice.Text.Length > 0 Then Item.ReservePrice = Convert.ToDouble(TxtReservePrice.Text)

            If TxtBuyItNowPrice.Visible = True And TxtBuyItNowPrice.Text.Length > 0 Then Item.BuyItNowPrice = Convert.ToDouble(TxtBuyItNowPrice.Text)
            listingenh = New ListingEnhancementsCodeTypeCollection
            Item.ListingEnhancements = New ListingEnhancementsCodeTypeCollection

            If ChkBoldTitle.Checked Then Item.ListingEnhancements.Add(ListingEnhancementsCodeType.BoldTitle)
            If ChkHighLight.Checked Then Item.ListingEnhancements.Add(ListingEnhancementsCodeType.Highlight)
            If chkGallery.Checked Then Item.GalleryOption = True
            If chkGalleryFeatured.Checked Then Item.GalleryFeatured = True
            If chkFeaturedPlus.Checked Then Item.ListingEnhancements.Add(ListingEnhancementsCodeType.Featured)
            If chkHomePageFeatured.Checked Then Item.ListingEnhancements.Add(ListingEnhancementsCodeType.HomePageFeatured)

            ' Auctions choose the type from quantity: 1 gives Chinese and more than 1 gives Dutch.
            ' A quantity of 0 passes the parse but leaves ListingType at its default.
            If radAuction.Checked Then

                If CInt(TxtQuantity.Text) = 1 Then
                    Item.ListingType = ListingTypeCodeType.Chinese
                ElseIf CInt(TxtQuantity.Text) > 1 Then
                    Item.ListingType = ListingTypeCodeType.Dutch
                End If

            ElseIf radAuctionTypeFixedPrice.Checked Then

                Item.ListingType = ListingTypeCodeType.FixedPriceItem

            ElseIf radStoresFixedPrice.Checked Then
                Item.ListingType = ListingTypeCodeType.StoresFixedPrice

            End If


            If ChkEnableBestOffer.Visible Then
                Item.BestOfferEnabled = ChkEnableBestOffer.Checked
            End If

            Item.privateListing = chkPrivateListing.Checked
            Dim used As ctlShipping.ShippingUsedType = CtlShipping1.GetShippingTypesUsed()
            Item.UsedShipping = used
            ' The shipping fields are cleared first, so only the kinds reported by
            ' GetShippingTypesUsed carry data.
            Item.ShippingDetails = Nothing
            Item.ShippingIntDetails = Nothing
            Item.CalcShipping = Nothing
            If used.Domestic Then
                Item.ShippingDetails = CtlShipping1.GetShippingServiceOptions()
                Item.Insuranceoption = CtlShipping1.GetInsuranceOptions()
                ' An insurance fee is read only when insurance is optional or required.
                If Item.Insuranceoption = InsuranceOptionCodeType.Optional Or Item.Insuranceoption = InsuranceOptionCodeType.Required Then
                    Item.InsuranceFee = CtlShipping1.GetInsurance().Value
                End If
            End If

            If used.International Then
                Item.ShippingIntDetails = CtlShipping1.GetInternationalShippingServiceOptions()
                Item.IntInsuranceOption = CtlShipping1.GetIntInsuranceOptions()
                If Item.IntInsuranceOption = InsuranceOptionCodeType.Optional Or Item.IntInsuranceOption = InsuranceOptionCodeType.Required Then
                    Item.IntInsuranceFee = CtlShipping1.GetIntInsurance().Value
                End If
            End If
            ' Calculated shipping also sets ShippingDetails, with the same options the domestic
            ' branch reads. CalcShipping must be assigned before its OriginatingPostalCode is set.
            If used.Calculated Then
                Item.ShippingDetails = CtlShipping1.GetShippingServiceOptions()
                Item.CalcShipping = CtlShipping1.GetCalcShippingOptions()
                Item.CalcShipping.OriginatingPostalCode = OriginatingPostcode
            End If
            Item.ShipToLocations = New StringCollection
            ' The collection created on the line above is replaced at once by the control's own
            ' collection.
            Item.ShipToLocations = CtlShipToLocations.ReturnValuesAsCollection()


            If ChkEnableBestOffer.Visible Then Item.BestOfferEnabled = ChkEnableBestOffer.Checked
            If chkPaypal.Checked Then Item.PaypalEmailAddress = (txtPaypalemail.Text)
            ' AndAlso means ImmediatePaymentPossible is called only when the box is checked.
            If chkBuyNowImmediate.Checked = True AndAlso ImmediatePaymentPossible() = True Then
                Item.BuyNowImmediate = True

            End If
            Item.ApplicationData = TxtApplicationData.Text
            ' The category 2 handler writes -1 for "None", so no secondary category is sent then;
            ' empty text makes CLng throw into the Catch.
            If CLng(txtCategory2.Text) > -1 Then Item.SecondaryCategory = CLng(txtCategory2.Text)

            ' For template listings, a GalleryURL field that is not empty takes precedence. Only
            ' multiple-picture listings with the gallery option otherwise fall back to the first
            ' selected picture.
            If TemplateItem = DalriRa.cTemplates.TemplateListingType.MultipleItems Or TemplateItem = DalriRa.cTemplates.TemplateListingType.MultiplePics Then
                If GalleryURL <> "" Then
                    Item.GalleryURL = GalleryURL

                ElseIf TemplateItem = DalriRa.cTemplates.TemplateListingType.MultiplePics Then
                    If Item.GalleryOption Then
                        ' The remote file name is used when set; otherwise the local file name is
                        ' used.
                        If SelectedPics(0).RemoteFilename IsNot Nothing Then

                            Item.GalleryURL = SelectedPics(0).RemoteFilename
                        Else
                            Item.GalleryURL = SelectedPics(0).LocalFilename
                        End If

                    End If
                End If
            Else

                ' ListPictures is cleared and refilled from ModArray(0) alone, so at most one
                ' picture reaches PictureList.
                ListPictures.Items.Clear()


                If ModArray(0) IsNot Nothing Then ListPictures.Items.Add(ModArray(0))

                ' PictureList is created only when a picture exists, and the loop below then has
                ' nothing to add, so PictureList stays Nothing for a listing with no picture.
                If ListPictures.Items.Count > 0 Then
                    Item.PictureList = New eBay.Service.Core.Soap.StringCollection
                End If

                For Each s In ListPictures.Items
                    Item.PictureList.Add(s)
                Next
            End If
            Item.SKU = txtSKU.Text


            Item.internationalVisibility = chkCrossBorders.Checked
            Return Item
        Catch ex As Exception
            ' Item is not returned on this path; the function yields a default AddItemType, which
            ' the store handler detects by its Nothing Title.
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - FillItemDetails", MsgBox2.MsgType.ProgramError)
        End Try

    End Function
#End Region

    ''' <summary>
    ''' Checks the listing, builds the item without going live, verifies it when the network is up,
    ''' and saves it locally with its first picture.
    ''' </summary>
    Private Sub btnStoreItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoreItem.Click
        Try

            If VerifyListingIntegrity() = False Then
                HtmlEdit.Focus()
                Return
            End If
            FillTemplateInfo()
            Dim Item As AddVerifyItem.AddItemType = FillItemDetails(False)
            ' A failed fill returns the default item, whose Title is Nothing; its error was already shown.
            If Item.Title Is Nothing Then Return
            Dim avi As New AddVerifyItem
            avi.Context = Context
            Dim data As AddVerifyItem.AddItemOut

            ' When offline, ErrorString is set to "" so that the item is still stored, without
            ' verification or fee records.
            If My.Computer.Network.IsAvailable = True Then
                data = avi.VerifyItem(Item)
            Else
                data.ErrorString = ""

            End If
            If data.ErrorString = "" Then

                If My.Computer.Network.IsAvailable = True Then
                    cfees.AddFeesToDB(data.ItemID, data.FeeCollection)
                    Dim frmFees As New frmFees
                    frmFees.FeeCollection = data.FeeCollection
                End If

                ' The first picture is saved again under a "_resizedRotated" name, turned by 90
                ' degrees when GalleryImageRotated is set.
                If Not Item.PictureList Is Nothing Then

                    ' Image.FromFile keeps the file locked until the bitmap is disposed, so the
                    ' code works on clones and disposes the file-backed bitmap before the Save
                    ' below.
                    Dim bmOuter As Bitmap = Image.FromFile(Item.PictureList(0))
                    Dim RotImage As New RotateImage()
                    Dim i As Image = bmOuter.Clone()

                    If GalleryImageRotated = True Then
                        Dim bmFile As Bitmap = bmOuter
                        bmOuter = RotImage.DoRotate(i, 90)
                        bmFile.Dispose()
                    End If
                    i = bmOuter.Clone()
                    ' The file-backed bitmap has been disposed on both branches by this point, so
                    ' the Save can write a file of the same name when the path has no "_resized"
                    ' part.
                    bmOuter.Dispose()
                    ' The name changes even when no rotation took place. Save errors are ignored,
                    ' so PictureList(0) points to the new name whether or not the file was
                    ' written.
                    Item.PictureList(0) = Replace(Item.PictureList(0), "_resized", "_resizedRotated")
                    Try
                        i.Save(Item.PictureList(0))
                    Catch ex As Exception

                    End Try
                    i.Dispose()
                End If
                AddItemToDB(Item, "", 0.0F)


                MsgBox2.MsgBoxA("Listing Saved")

            Else
                MsgBox2.MsgBoxA(data.ErrorString)



            End If
            ' Focus is handed back after both the success message and the error message, but not
            ' after the early returns above.
            GiveBackFocus()

        Catch ex As Exception

            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - btnStoreItem.click", MsgBox2.MsgType.ProgramError)

        End Try


    End Sub



    Private Sub picGalleryPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGalleryPicture.Click

    End Sub
#Region " code for custom listing "

#End Region

    ''' <summary>
    ''' Stores the chosen primary category in the form fields and in txtCategory, and shows the item
    ''' specifics button when that category has specifics.
    ''' </summary>
    Private Sub cboCategory1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory1.SelectedIndexChanged
        Try
            ' While UpdatingCategory is set, the handler does nothing, so combo changes made
            ' during that time leave the category fields alone.
            If UpdatingCategory Then
                Return
            End If
            If cboCategory1.Text <> "None" Then

                CategoryID1 = cboCategory1.SelectedItem.itemdata
                Category1 = cboCategory1.SelectedItem.name

                txtCategory.Text = CategoryID1.ToString
                AddToCategories(CategoryID1, Category1)
            Else
                ' -1 stands for "None" here. FillItemDetails later parses it with CLng and sends
                ' it as the primary category.
                CategoryID1 = -1
                txtCategory.Text = CategoryID1.ToString
            End If
            ' The specifics check runs on the text box value, so it also runs with -1 when "None"
            ' is chosen.
            Dim bItemSpecifics As Boolean = CheckItemSpecifics(CLng(txtCategory.Text))
            If bItemSpecifics Then
                btnItemSpecificsVisible(True, SpecificsType.NoneSpecified)
            Else
                btnItemSpecificsVisible(False, SpecificsType.NoneSpecified)

            End If
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - cboCategory1.SelectedIndexChanged", MsgBox2.MsgType.ProgramError)

        End Try


    End Sub
    ''' <summary>
    ''' Does the same for the secondary category without the specifics check; -1 for "None" makes
    ''' FillItemDetails skip SecondaryCategory.
    ''' </summary>
    Private Sub cboCategory2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory2.SelectedIndexChanged
        Try
            If UpdatingCategory Then
                Return
            End If
            If cboCategory2.Text <> "None" Then
                CategoryID2 = cboCategory2.SelectedItem.itemdata
                Category2 = cboCategory2.SelectedItem.name
                txtCategory2.Text = CategoryID2.ToString
                AddToCategories(CategoryID2, Category2)
            Else
                CategoryID2 = -1
                txtCategory2.Text = CategoryID2.ToString
            End If
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - cboCategory2.SelectedIndexChanged", MsgBox2.MsgType.ProgramError)

        End Try
    End Sub


    ''' <summary>
    ''' Every payment checkbox click calls PerformChecks, so the form rechecks payment options after
    ''' each change.
    ''' </summary>
    Private Sub chkPaypal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPaypal.Click
        PerformChecks()
    End Sub

    Private Sub chkPersonalCheque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPersonalCheque.Click
        PerformChecks()
    End Sub

    Private Sub chkPostalorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPostalorder.Click
        PerformChecks()
    End Sub

    Private Sub chkOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOther.Click
        PerformChecks()

    End Sub

    Private Sub chkEscrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEscrow.Click
        PerformChecks()

    End Sub



    Private Sub chkCreditCards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCreditCards.Click
        PerformChecks()
    End Sub
End Class
