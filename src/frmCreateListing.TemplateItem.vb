' Builds the HTML description and the item record for a marketplace listing from the form's fields
' and a stored HTML template, then verifies and saves the listing. Template text goes through a
' chain of placeholder substitutions (ReplaceBracketed, called for its effect on its first
' argument) and block deletions (DeleteBit). The order is title and description, then images, then
' a per-item repeated section, then the payment, returns and additional-information blocks.
' Pictures are either sent to a host first, which fills in their remote filenames, or all get one
' fixed preview image address when not live. FillItemDetails gathers the form's controls into an
' AddItemType, and the store button passes that item through verification, fee recording and
' overwrite prompts before saving.
#Region "Imports"
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Web
Imports Uploader.FTP
Imports System.ComponentModel
Imports eBay.Service.Core.Soap

#End Region 'imports

Partial Public Class frmCreateListing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the first SrchBit block, from its opening tag to its first closing tag, that
    ''' contains {MAIN_IMAGE_FILENAME}, or "" if no block does. Each pass cuts Html2 to one block
    ''' and cuts Part1 to the text after that block, so the next pass resumes there. For
    ''' "&lt;div&gt;a&lt;/div&gt;&lt;div&gt;{MAIN_IMAGE_FILENAME}&lt;/div&gt;", the first pass
    ''' yields "&lt;div&gt;a&lt;/div&gt;", which has no placeholder, and the second pass returns the
    ''' second block. A block ends at the first closing tag after its start, so nested tags cut it
    ''' short.
    ''' </summary>
    Private Function GetReplaceSection(ByVal html As String, ByVal SrchBit As String, ByVal InsertString As String) As String
        'return the section from Template to be replaces.  By search div and for images
        Try
            Dim DivStart As Integer
            Dim Html2, Part1, Part2 As String
            Part1 = ""
            Html2 = html
            Part1 = html
            Do
                DivStart = InStr(Html2, "<" & SrchBit.ToLower)
                ' No further opening tag means no block holds the placeholder, so the caller gets
                ' "" and skips the image replacement.
                If DivStart = 0 Then Return ""
                Html2 = Mid(Html2, InStr(Html2, "<" & SrchBit.ToLower))
                ' The length is the position of "</div" plus that text's length, so the cut keeps
                ' the closing tag and one more character, normally ">". For "<div>x</div>",
                ' "</div" sits at 7, and 7+5 = 12 characters is the whole block.
                Html2 = Mid(Html2, 1, InStr(Html2, "</" & SrchBit.ToLower) + ("</" & SrchBit).Length)
                'remove Img section from first part
                Part1 = Mid(Part1, InStr(Part1, "</" & SrchBit.ToLower) + ("</" & SrchBit).Length + 1)
                If InStr(Html2, "{MAIN_IMAGE_FILENAME}") <> 0 Then Exit Do
                If InStr(Html2, "<" & SrchBit.ToLower) = 0 Then Return ""
                Html2 = Part1
            Loop
            Return Html2
        Catch ex As Exception
            ' After the message, no Return runs, so the function yields Nothing.
            MsgBox3(ex.Message, "frmAddTemplateItem - GetReplaceSection", MsgBox2.MsgType.ProgramError)
        End Try
    End Function
    ''' <summary>
    ''' Fills a multi-picture template. It substitutes title and description, then rebuilds the
    ''' image block from the MultiPicsIndex markup in TemplateInfo. If the template has no MP text
    ''' marker, it copies the row before the repeat section to hold the main text. It then deletes
    ''' the repeat section and fills or removes the payment, returns and additional-information
    ''' blocks. It returns "" when TemplateInfo has no row and Nothing on an exception.
    ''' </summary>
    Private Function AddTemplateItemMPOld(ByVal TemplateString As String, Optional ByVal live As Boolean = True) As String
        Dim mainTemplateString As String
        Try
            Dim i, start, stop_, picIndex, imgNumber As Integer
            Dim Html2, SetString, strString, newImgString, ImgSet, BaseImgSet As String
            Dim startRs As Integer
            Dim ImgInner, ImgInnerStart, ImgInnerStop, tempStr, part1 As String
            Dim TempTemplate As cTemplates
            Dim tstart, tstop As Integer
            Dim TemplateCode, TempCode As String
            Dim start2, start3 As Integer
            'port hard coded template
            mainTemplateString = TemplateString


            ' When live, SendAllImagesToHostMP receives SelectedPics and is expected to set each
            ' picture's RemoteFilename used below.
            If live Then
                TempTemplate = New cTemplates
                TempTemplate.SendAllImagesToHostMP(SelectedPics)
            Else
                ' For a preview, every picture that has a local file gets the same fixed image
                ' address, so the layout can be shown without uploading.
                For picIndex = 0 To numPicsInListing - 1
                    If SelectedPics(picIndex).LocalFilename <> "" Then
                        SelectedPics(picIndex).RemoteFilename = "http://www.dalrira.com/images/boxes.png"
                    End If
                Next
            End If

            i = 0
            ' The template is stored before any substitution, so FillItemDetails can later rebuild
            ' the description from the raw template.
            LastTemplate.TemplateString = mainTemplateString 'save it
            ReplaceBracketed(mainTemplateString, "{AUCTION_TITLE}", TemplateItemTitles.AuctionTitle)
            ReplaceBracketed(mainTemplateString, "{MAIN_DESCRIPTION}", TemplateItemTitles.AuctionDescription)

            Dim rotImage As New RotateImage
            Dim rs As New ADODB.Recordset
            'add in images 
            '1 main image
            ImgSet = ""
            BaseImgSet = ""
            strString = "Select * from TemplateInfo"
            ' A static cursor is opened, and only the first row's MultiPicsIndex is read.
            rs.ActiveConnection = cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
            rs.Open(strString)
            Try
                If Not rs.EOF Then
                    BaseImgSet = rs.Fields("MultiPicsIndex").Value

                    rs.Close()
                Else
                    'no template so simple html

                    Return ""
                End If
            Finally
                ' This closes the recordset on the early-return path as well; after a normal read
                ' it is already closed, so the state check avoids closing it twice.
                If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
            End Try
            ' ImgSet is the template's original image block, used at the end as the search text
            ' that BaseImgSet replaces.
            ImgSet = GetReplaceSection(mainTemplateString, "div", BaseImgSet)

            '3 image names - all 
            imgNumber = 1
            If ImgSet <> "" Then
                ' {MAIN_IMAGE_FILENAME} always takes the first selected picture, whatever the
                ' gallery choice.
                ReplaceBracketed(BaseImgSet, "{MAIN_IMAGE_FILENAME}", SelectedPics(0).RemoteFilename)
                'all other images
                For picIndex = 0 To numPicsInListing

                    ' Only pictures with a remote filename consume a number, so slots are filled
                    ' consecutively. If pictures 0 and 2 have files and 1 does not, {IMAGE_1} gets
                    ' picture 0 and {IMAGE_2} gets picture 2.
                    If SelectedPics(picIndex).RemoteFilename <> "" Then
                        ReplaceBracketed(BaseImgSet, "{IMAGE_" + imgNumber.ToString + "}", SelectedPics(picIndex).RemoteFilename)
                        'remove image name if preceding
                        tstart = InStr(BaseImgSet, "<!--image_" + imgNumber.ToString)
                        ' This drops the first "-->" after "<!--image_n", and the next line drops
                        ' the opening text. So "<!--image_2<img ...>-->" becomes "<img ...>",
                        ' uncovering markup only for numbered slots that received a picture. Slots
                        ' above the last used number stay commented out.
                        If tstart > 0 Then
                            tstop = InStr(tstart, BaseImgSet, "-->")
                            tempStr = BaseImgSet
                            tempStr = Mid(tempStr, 1, tstop - 1)
                            tempStr = tempStr & Mid(BaseImgSet, tstop + "-->".Length)
                            BaseImgSet = tempStr
                        End If
                        BaseImgSet = Replace(BaseImgSet, "<!--image_" + imgNumber.ToString, "")
                        imgNumber = imgNumber + 1
                    End If
                Next
                ' Replace swaps every copy of the original image block, not just the first.
                mainTemplateString = Replace(mainTemplateString, ImgSet, BaseImgSet)
            End If


            '4 put text in a box?
            If InStr(mainTemplateString, "<!--Start_of_MP_Text-->") = 0 Then
                ' Without the MP text marker, a copy of the table row just before the repeat
                ' section is built to carry the main text, because the repeat section itself is
                ' deleted in step 5.
                start2 = InStr(mainTemplateString, "<!--Start_of_Repeat_Section-->")

                ' start3 is the last "<tr>" at or before the repeat marker, so part1 runs from
                ' that row's start to just before the marker.
                start3 = InStrRev(mainTemplateString, "<tr>", start2)
                part1 = Mid(mainTemplateString, start3, start2 - start3)


                'remove line, break if present and where present
                If InStr(part1, "<hr>") > 0 Then
                    part1 = Replace(part1, "<hr>", "")
                End If

                'replace empty <td colspan="2" align="center" valign="middle"></td> with td from repeated sections
                tstart = InStr(mainTemplateString, "{IMAGE_DESCRIPTION}")
                ' The cell holding {IMAGE_DESCRIPTION} is found by searching backwards for a bare
                ' "<td>", then cut through its closing tag. It is widened to two columns so it can
                ' fill the empty centred cell in the copied row.
                tstop = InStrRev(mainTemplateString, "<td>", tstart)
                TempCode = Mid(mainTemplateString, tstop)
                TempCode = Mid(TempCode, 1, InStr(TempCode, "</td>") + "</td>".Length)
                TempCode = Replace(TempCode, "<td>", "<td colspan=""2"">")
                part1 = Replace(part1, "<td colspan=""2"" align=""center"" valign=""middle""></td>", TempCode)

                'insert important part 1

                mainTemplateString = mainTemplateString.Insert(start2 - 1, part1)

                'add textbox data
                ReplaceBracketed(mainTemplateString, "{IMAGE_DESCRIPTION}", TemplateItemTitles.MainText)

            End If


            '5: delete repeated section

            start2 = InStr(mainTemplateString, "<!--Start_of_Repeat_Section-->")
            ' The +1 also removes the single character after the end marker. The marker is 28
            ' characters long, so if it starts at 100 it covers 100–127, character 128 is dropped,
            ' and the kept text resumes at 129.
            start3 = InStr(mainTemplateString, "<!--End_of_Repeat_Section-->") + "<!--End_of_Repeat_Section-->".Length + 1
            stop_ = start3
            start = start2

            ' Everything from the start marker up to start3 is removed. If either marker is
            ' missing, InStr gives 0 and the cut positions are no longer marker-based.
            strString = Mid(mainTemplateString, 1, start - 1)
            strString = strString & Mid(mainTemplateString, stop_)
            mainTemplateString = strString

            '7: payment 
            If TemplateItemTitles.PaymentDetails = "" Then
                ' An empty field removes the whole named block through DeleteBit (the name is
                ' passed without braces), rather than leaving an empty heading.
                DeleteBit(mainTemplateString, "PAYMENT_POLICY")
            Else
                ReplaceBracketed(mainTemplateString, "{PAYMENT_POLICY}", TemplateItemTitles.PaymentDetails)
            End If


            '8: Return
            If TemplateItemTitles.ReturnsPolicy = "" Then
                DeleteBit(mainTemplateString, "RETURNS_POLICY")
            Else
                ReplaceBracketed(mainTemplateString, "{RETURNS_POLICY}", TemplateItemTitles.ReturnsPolicy)
            End If

            '9 Additional
            If TemplateItemTitles.AdditionalInformation = "" Then
                DeleteBit(mainTemplateString, "ADDITIONAL_INFORMATION")
            Else
                ReplaceBracketed(mainTemplateString, "{ADDITIONAL_INFORMATION}", TemplateItemTitles.AdditionalInformation)
            End If

            ' On success the filled template is returned; the Catch path returns Nothing.
            Return mainTemplateString
        Catch ex As Exception
            MsgBox3(ex.Message, "frmAddTemplateItem - AddTemplateItemMPOld", MsgBox2.MsgType.ProgramError)
        End Try
    End Function
    ''' <summary>
    ''' Fills a multi-item template passed in by the caller. It sets the title, description and
    ''' gallery image, handles the three policy blocks, then expands the repeated section once per
    ''' item. Both loops stop at UBound - 1, so the array's last element is never uploaded-over or
    ''' rendered. Returns Nothing for a Nothing array or after an exception.
    ''' </summary>
    Private Function AddTemplateItem(ByVal DescRItems() As cTemplates.DescItemsType, ByVal TemplateString As String, Optional ByVal live As Boolean = True) As String
        'add item to script
        Try
            If DescRItems Is Nothing Then Return Nothing
            Dim mainTemplateString, RepeatedSection, tempRS As String
            Dim i As Integer
            Dim replString, ImgString, NewHtml As String
            mainTemplateString = TemplateString

            Dim ImageURL As String = "http://www.dalrira.com/UploadDownloadService/Upload/"

            If live Then
                SendAllImagesToHost(DescRItems)
            Else
                For i = 0 To UBound(DescRItems) - 1
                    DescRItems(i).UploadedFilename = "http://www.dalrira.com/images/boxes.png"
                Next
            End If


            ReplaceBracketed(mainTemplateString, "{AUCTION_TITLE}", TxtTitle.Text)
            ReplaceBracketed(mainTemplateString, "{MAIN_DESCRIPTION}", txtAuctionDescription.Text)

            ' The checked gallery entry indexes DescRItems, so it must fall within the array or
            ' the Catch path is taken.
            GalleryIndex = CInt(GetCheckedGalleryItem())
            ReplaceBracketed(mainTemplateString, "{MAIN_IMAGE_FILENAME}", DescRItems(GalleryIndex).UploadedFilename)

            If txtPayment.Text = "" Then
                DeleteBit(mainTemplateString, "PAYMENT_POLICY")
            Else
                ReplaceBracketed(mainTemplateString, "{PAYMENT_POLICY}", txtPayment.Text)
            End If
            If txtReturns.Text = "" Then
                DeleteBit(mainTemplateString, "RETURNS_POLICY")
            Else
                ReplaceBracketed(mainTemplateString, "{RETURNS_POLICY}", txtReturns.Text)
            End If
            If txtAdditionalInformation.Text = "" Then
                DeleteBit(mainTemplateString, "ADDITIONAL_INFORMATION")
            Else
                ReplaceBracketed(mainTemplateString, "{ADDITIONAL_INFORMATION}", txtAdditionalInformation.Text)
            End If

            ' GetRepeatSection supplies the markup copied once per item. It is read after the
            ' policy substitutions, so any policy placeholders inside it are already filled.
            RepeatedSection = GetRepeatSection(mainTemplateString)

            ImgString = ""
            replString = ""

            ' Each item gets a fresh copy of the section, and the copies are appended in array
            ' order. With UBound = 3, items 0–2 produce three copies.
            For i = 0 To UBound(DescRItems) - 1
                'Repeatedsection, uploadedfilename, title, description
                ImgString = RepeatedSection
                ReplaceBracketed(ImgString, "{IMAGE_TITLE}", DescRItems(i).Title)
                ReplaceBracketed(ImgString, "{IMAGE_DESCRIPTION}", DescRItems(i).Description)
                ReplaceBracketed(ImgString, "{IMAGE_FILENAME}", DescRItems(i).UploadedFilename)
                replString = replString & ImgString
            Next

            ' All item copies replace the single {REPEATED_SECTION} placeholder.
            ReplaceBracketed(mainTemplateString, "{REPEATED_SECTION}", replString)
            Return mainTemplateString
        Catch ex As Exception
            MsgBox3(ex.Message, "frmAddTemplateItem - AddTemplateItem1", MsgBox2.MsgType.ProgramError)
        End Try
    End Function
    ''' <summary>
    ''' Same steps as the overload above, but the template is loaded with GetTemplateString for
    ''' MainTemplateId instead of being passed in.
    ''' </summary>
    Private Function AddTemplateItem(ByVal DescRItems() As cTemplates.DescItemsType, Optional ByVal live As Boolean = True) As String
        'add item to script
        Try
            If DescRItems Is Nothing Then Return Nothing
            Dim TempTemplate As cTemplates
            Dim i As Integer
            Dim mainTemplateString, RepeatedSection, tempRS, strString As String
            TempTemplate = New cTemplates
            mainTemplateString = TempTemplate.GetTemplateString(MainTemplateId)

            Dim ImageURL As String = "http://www.dalrira.com/UploadDownloadService/Upload/"

            If live Then
                SendAllImagesToHost(DescRItems)
            Else
                For i = 0 To UBound(DescRItems) - 1
                    DescRItems(i).UploadedFilename = "http://www.dalrira.com/images/boxes.png"
                Next
            End If


            ReplaceBracketed(mainTemplateString, "{AUCTION_TITLE}", TxtTitle.Text)
            ReplaceBracketed(mainTemplateString, "{MAIN_DESCRIPTION}", txtAuctionDescription.Text)

            GalleryIndex = CInt(GetCheckedGalleryItem())
            ReplaceBracketed(mainTemplateString, "{MAIN_IMAGE_FILENAME}", DescRItems(GalleryIndex).UploadedFilename)

            If txtPayment.Text = "" Then
                DeleteBit(mainTemplateString, "PAYMENT_POLICY")
            Else
                ReplaceBracketed(mainTemplateString, "{PAYMENT_POLICY}", txtPayment.Text)
            End If
            If txtReturns.Text = "" Then
                DeleteBit(mainTemplateString, "RETURNS_POLICY")
            Else
                ReplaceBracketed(mainTemplateString, "{RETURNS_POLICY}", txtReturns.Text)
            End If
            If txtAdditionalInformation.Text = "" Then
                DeleteBit(mainTemplateString, "ADDITIONAL_INFORMATION")
            Else
                ReplaceBracketed(mainTemplateString, "{ADDITIONAL_INFORMATION}", txtAdditionalInformation.Text)
            End If

            RepeatedSection = GetRepeatSection(mainTemplateString)

            tempRS = ""
            strString = ""

            For i = 0 To UBound(DescRItems) - 1
                'Repeatedsection, uploadedfilename, title, description
                tempRS = RepeatedSection
                ReplaceBracketed(tempRS, "{IMAGE_TITLE}", DescRItems(i).Title)
                ReplaceBracketed(tempRS, "{IMAGE_DESCRIPTION}", DescRItems(i).Description)
                ReplaceBracketed(tempRS, "{IMAGE_FILENAME}", DescRItems(i).UploadedFilename)
                strString = strString & tempRS
            Next

            ReplaceBracketed(mainTemplateString, "{REPEATED_SECTION}", strString)
            Return mainTemplateString
        Catch ex As Exception
            MsgBox3(ex.Message, "frmAddTemplateItem - AddTemplateItem2", MsgBox2.MsgType.ProgramError)
        End Try
    End Function

    ''' <summary>
    ''' Builds the AddItemType sent for verification or listing from the form controls, the returns
    ''' policy, the site info and the shipping control. For template listings, the description is
    ''' rebuilt from the stored raw template. Any parse failure (quantity, prices, category) or
    ''' missing selection shows the error and returns Nothing.
    ''' </summary>
    Private Function FillItemDetails(ByVal Live As Boolean, Optional ByVal Prep As Boolean = False) As AddVerifyItem.AddItemType
        'Populate the ItemType class
        ' Apply Features to current listing item
        Try

            Dim mypolicy As New cReturnsPolicy
            Dim policy As ReturnPolicyType
            Dim currentitem As New AddVerifyItem.AddItemType
            policy = mypolicy.GetMyPolicy()
            With currentitem
                .returnsPolicy = policy
                .dispatchTimeMax = mypolicy.getMaxShippingTime
                .Currency = mSiteInfo.CurrencyCode
                .Country = mSiteInfo.CountryCode
                .PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
                If chkPaypal.Checked Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.PayPal)
                If chkPersonalCheque.Checked Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.PersonalCheck)
                If chkPostalorder.Checked Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.MOCC)
                If chkOther.Checked Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.Other)
                If chkCreditCards.Checked Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.CCAccepted)
                If chkEscrow.Checked Then .PaymentMethods.Add(BuyerPaymentMethodCodeType.Escrow)
                .RegionID = "0"
                .Title = TxtTitle.Text
                If TxtSubtitle.Text <> "" Then .SubTitle = TxtSubtitle.Text
                .StoreCat1 = StoreCatId1
                .StoreCat2 = StoreCatId2
                .CharityDonate = chkCharityDonate.Checked
                If chkCharityDonate.Checked Then
                    .CharityId = cboCharityName.SelectedItem.itemdata
                    .CharityPercentage = cboCharityPercentage.SelectedItem.itemdata
                End If
                ' The editor HTML is copied into txtDescription first, so the non-template branch
                ' below uses the current editor content.
                txtDescription.Text = HtmlEdit.InnerHtml
                Dim t As New cTemplates
                ' The two template kinds pass the unfilled template saved in LastTemplate together
                ' with Prep and Live, so the template is rendered again here rather than reused
                ' from a preview.
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    .Description = t.AddTemplateItemMultiItems(TemplateItemTitles, DescItems, LastTemplate.TemplateString, Prep, Live)
                ElseIf TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    .Description = t.AddTemplateItemMultiPics(TemplateItemTitles, SelectedPics, LastTemplate.TemplateString, Prep, Live)
                Else
                    .Description = txtDescription.Text

                End If
                ' NumberStyles.None accepts digits only, so " 5", "-1" or "1,000" throw and end
                ' the method through the Catch.
                .Quantity = Int32.Parse(TxtQuantity.Text, System.Globalization.NumberStyles.None)
                .Location = TxtLocation.Text
                .ListingDuration = getListingDurationFromDays(CboDuration.SelectedItem.ToString)    ' Days case sensetive
                .PrimaryCategory = CLng(txtCategory.Text)
                ' Reserve and Buy It Now are read only while their boxes are visible, so hidden
                ' leftover values are ignored.
                If TxtStartPrice.Text.Length > 0 Then .StartPrice = Convert.ToDouble(TxtStartPrice.Text)
                If TxtReservePrice.Visible And TxtReservePrice.Text.Length > 0 Then .ReservePrice = Convert.ToDouble(TxtReservePrice.Text)
                If TxtBuyItNowPrice.Visible And TxtBuyItNowPrice.Text.Length > 0 Then .BuyItNowPrice = Convert.ToDouble(TxtBuyItNowPrice.Text)
                Dim pl As New ListingEnhancementsCodeTypeCollection
                .ListingEnhancements = New ListingEnhancementsCodeTypeCollection
                If ChkBoldTitle.Checked Then .ListingEnhancements.Add(ListingEnhancementsCodeType.BoldTitle)
                If ChkHighLight.Checked Then .ListingEnhancements.Add(ListingEnhancementsCodeType.Highlight)
                If chkGallery.Checked = True Then
                    .GalleryOption = True
                End If
                If chkGalleryFeatured.Checked = True Then
                    .GalleryFeatured = True
                End If
                If chkFeaturedPlus.Checked Then .ListingEnhancements.Add(ListingEnhancementsCodeType.Featured)
                If chkHomePageFeatured.Checked Then .ListingEnhancements.Add(ListingEnhancementsCodeType.HomePageFeatured)
                'listing Type
                If radAuction.Checked Then
                    ' An auction with quantity 1 is single-item and above 1 is multi-item. A
                    ' quantity of 0 leaves ListingType unset.
                    If CInt(TxtQuantity.Text) = 1 Then
                        .ListingType = ListingTypeCodeType.Chinese
                    ElseIf CInt(TxtQuantity.Text) > 1 Then
                        .ListingType = ListingTypeCodeType.Dutch
                    End If
                ElseIf radAuctionTypeFixedPrice.Checked Then
                    .ListingType = ListingTypeCodeType.FixedPriceItem
                ElseIf radStoresFixedPrice.Checked Then
                    .ListingType = ListingTypeCodeType.StoresFixedPrice
                End If
                ' Best offer is set only when its checkbox is visible; otherwise the item keeps
                ' its default.
                If ChkEnableBestOffer.Visible Then
                    .BestOfferEnabled = ChkEnableBestOffer.Checked
                End If
                ' End of Listing Type logic
                .privateListing = chkPrivateListing.Checked
                Dim shipTypeUsed As ctlShipping.ShippingUsedType
                ' shipping options
                shipTypeUsed = CtlShipping1.GetShippingTypesUsed
                .UsedShipping = shipTypeUsed
                .ShippingDetails = Nothing
                .ShippingIntDetails = Nothing
                .CalcShipping = Nothing
                ' Domestic and international parts are filled independently. An insurance fee is
                ' read only when insurance is optional or required.
                If shipTypeUsed.Domestic = True Then
                    .ShippingDetails = CtlShipping1.GetShippingServiceOptions
                    .Insuranceoption = CtlShipping1.GetInsuranceOptions
                    If .Insuranceoption = InsuranceOptionCodeType.Optional Or .Insuranceoption = InsuranceOptionCodeType.Required Then
                        .InsuranceFee = CtlShipping1.GetInsurance.Value
                    End If
                End If
                If shipTypeUsed.International = True Then
                    .ShippingIntDetails = CtlShipping1.GetInternationalShippingServiceOptions

                    .IntInsuranceOption = CtlShipping1.GetIntInsuranceOptions
                    If .IntInsuranceOption = InsuranceOptionCodeType.Optional Or .IntInsuranceOption = InsuranceOptionCodeType.Required Then
                        .IntInsuranceFee = CtlShipping1.GetIntInsurance.Value
                    End If
                End If
                ' Calculated shipping runs after the domestic block, so it overwrites any
                ' ShippingDetails set there with the same options call plus calculated settings.
                If shipTypeUsed.Calculated = True Then
                    .ShippingDetails = CtlShipping1.GetShippingServiceOptions
                    .CalcShipping = CtlShipping1.GetCalcShippingOptions
                    .CalcShipping.OriginatingPostalCode = OriginatingPostcode
                End If
                .ShipToLocations = New StringCollection
                ' The collection created on the line above is replaced straight away by the
                ' control's result.
                .ShipToLocations = CtlShipToLocations.ReturnValuesAsCollection
                If chkPaypal.Checked Then
                    .PaypalEmailAddress = txtPaypalemail.Text
                End If
                If chkBuyNowImmediate.Checked Then
                    If ImmediatePaymentPossible() Then
                        .BuyNowImmediate = True
                    End If
                End If
                .ApplicationData = TxtApplicationData.Text
                ' A secondary category value of -1 or below means none is set; non-numeric text
                ' throws.
                If CLng(txtCategory2.Text) > -1 Then
                    .SecondaryCategory = CLng(txtCategory2.Text)
                End If
                ' Define the Pictures
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems Or TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    ' A form-level GalleryURL wins. Otherwise only multi-picture listings with the
                    ' gallery option take the first picture, preferring its remote name over the
                    ' local one.
                    If GalleryURL = "" Then
                        If TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                            If .GalleryOption = True Then
                                If SelectedPics(0).RemoteFilename IsNot Nothing Then
                                    .GalleryURL = SelectedPics(0).RemoteFilename
                                Else
                                    .GalleryURL = SelectedPics(0).LocalFilename
                                End If
                            End If
                        End If
                    Else
                        .GalleryURL = GalleryURL
                    End If
                Else
                    ' Non-template listings use only ModArray(0) as the picture. PictureList is
                    ' created only when that entry exists, so it stays unset with no picture.
                    ListPictures.Items.Clear()
                    If ModArray(0) IsNot Nothing Then ListPictures.Items.Add(ModArray(0))
                    If ListPictures.Items.Count > 0 Then
                        .PictureList = New StringCollection
                    End If
                    For Each item As Object In ListPictures.Items
                        Dim st As String = item
                        .PictureList.Add(st)
                    Next
                End If
                .SKU = txtSKU.Text
                .internationalVisibility = chkCrossBorders.Checked
            End With
            Return currentitem
        Catch ex As Exception
            MsgBox3(ex.Message, "frmAddTemplateItem - FillItemDetails", MsgBox2.MsgType.ProgramError)
        End Try
    End Function

    'Event procedures
    Private Sub btnStoreItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoreItem.Click
        ' Checks the listing, builds and verifies it when online, records fees, asks about
        ' overwriting an existing SKU or listing name, then saves. Offline, verification is
        ' skipped but the save still goes ahead because ErrorString is empty.
        Try
            ' A failed integrity check returns focus to the editor and saves nothing.
            If VerifyListingIntegrity() = False Then
                HtmlEdit.Focus()
                Return
            End If
            Dim currentitem As cAddItem
            Dim res, response As cAddItem.AddItemOut
            currentitem = New cAddItem
            currentitem.Context = Context
            ' fillItem's result replaces the object built above it.
            currentitem = fillItem(False, False)
            If My.Computer.Network.IsAvailable Then
                res = currentitem.verifyItemAS
                ' verified starts False and becomes True only when both the error string and the
                ' error message are empty.
                res.verified = False
                If res.ErrorString = "" Then
                    If res.errorMessage = "" Then
                        res.verified = True
                    End If
                End If
            Else
                res.verified = False
                res.ErrorString = ""
            End If

            ' Only ErrorString blocks saving, so a verify that returned just an errorMessage still
            ' saves, with verified left False.
            If res.ErrorString = "" Then

                'verify has succeeded

                If My.Computer.Network.IsAvailable Then
                    ' Fees are stored against the returned item ID only when online, because
                    ' offline there is no verify result.
                    cfees.AddFeesToDB(res.ItemID, res.FeeCollection)
                    Dim f As New frmFees
                    f.FeeCollection = res.FeeCollection
                End If



                Dim ans As DialogResult
                Dim OverWriteListing, overwriteSku, listExists, SKUExists As Boolean

                listExists = currentitem.checkSavedListingNameExists()
                SKUExists = currentitem.checkSKUExists()
                OverWriteListing = False
                overwriteSku = False
                ' An entered SKU that already exists takes precedence; the listing-name prompt
                ' appears only when no SKU is entered. Answering No still saves, but with both
                ' overwrite flags False.
                If txtSKU.Text.Length() > 0 And SKUExists = True Then
                    ans = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "SKU already exists")
                    If ans = DialogResult.No Then
                        overwriteSku = False
                    Else
                        overwriteSku = True
                    End If
                ElseIf txtSKU.Text.Length() = 0 And listExists = True Then
                    ans = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "Listing already exists")
                    If ans = DialogResult.No Then
                        OverWriteListing = False
                    Else
                        OverWriteListing = True
                    End If

                End If

                Dim success As Boolean
                ' Success is reported only when saveListing returns True; a False result shows
                ' nothing here.
                success = currentitem.saveListing(OverWriteListing, overwriteSku, -1, True)
                If success Then MsgBoxA("Listing Saved")
            Else
                MsgBoxA(res.ErrorString)
            End If

            GiveBackFocus()
        Catch ex As Exception
            MsgBox3(ex.Message, "frmAddTemplateItem - btnStoreItem.click", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    Private Sub picGalleryPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGalleryPicture.Click

    End Sub
End Class
