' Reloads one saved listing into this form, so a user can start a new listing from an earlier one.
' A single listeditems row, looked up by its SavedItemId, fills the title, price, category,
' duration, payment, shipping and upgrade controls. Shipping values are gathered into one
' ShippingDetailsType, with an optional ShippingCalculator row, and then passed to the shipping
' control in one call. A second query on TemplateItems decides the description layout: free edit
' when there are no rows, a multi-item table when TemplateType is 1, and a multi-picture set
' otherwise. The method also writes state held outside it, such as FLVFilename, LastTemplate,
' category ids, DescItems, SelectedPics and the gallery image, for the rest of the form to use.
Imports eBay.Service.Core.Soap
Imports System.Web.HttpUtility
Imports System.Data.OleDb
Imports System.Resources

Partial Public Class FrmAddTemplateItem
    Inherits Form


#Region " Load Previous Item "

    ''' <summary>
    ''' Uses the connection in cnn, which must already be open. The category and duration combo
    ''' boxes must already hold their items, or the stored values cannot be matched and index 0 is
    ''' selected.
    ''' </summary>
    Private Sub LoadPreviousItem(ByVal PrevItemID As Long)

        Dim sql As String
        Dim rsAddItem As ADODB.Recordset
        Dim loopy As Integer
        Dim loopy1 As Long
        Dim HeldCatNo1 As Long
        Dim HeldCatNo2 As Long

        Dim shipping As New ctlShipping.ShippingDetailsType
        Dim rsCalcShipping As ADODB.Recordset

        sql = "Select * from listeditems where (SavedItemId=" & PrevItemID.ToString & ")"

        rsAddItem = New ADODB.Recordset

        rsAddItem.ActiveConnection = cnn
        rsAddItem.Open(sql)

        ' When no row matches PrevItemID, no control changes and only the recordset is closed.
        If rsAddItem.EOF = False Then

            ' Cleared first so that a null or empty VideoHTML leaves no video name from an earlier
            ' load.
            FLVFilename = ""
            If rsAddItem.Fields("VideoHTML").Value Is System.DBNull.Value = False Then
                If rsAddItem.Fields("VideoHTML").Value <> "" Then
                    FLVFilename = rsAddItem.Fields("VideoHTML").Value
                End If
            End If

            ' Read now but used only later, to choose between the multi-item and multi-picture
            ' layouts.
            Dim u As Integer = rsAddItem.Fields("TemplateType").Value

            '' This should never be a problem, and if it is then nothing will be loaded.

            If rsAddItem.Fields("TemplateItem").Value Then
                ' Null template columns fall back to -1 for the ids and an empty string for the
                ' template text.
                LastTemplate.TemplateId = IIf(rsAddItem.Fields("TemplateId").Value Is System.DBNull.Value, -1, rsAddItem.Fields("TemplateId").Value)
                LastTemplate.TemplateString = IIf(rsAddItem.Fields("Template").Value Is System.DBNull.Value, "", rsAddItem.Fields("Template").Value)
                LastTemplate.TemplateCategoryId = IIf(rsAddItem.Fields("TemplateCategoryId").Value Is System.DBNull.Value, -1, rsAddItem.Fields("TemplateCategoryId").Value)
            End If

            TxtTitle.Text = RemoveDouble(rsAddItem.Fields("ItemTitle").Value)
            TxtSubtitle.Text = RemoveDouble(rsAddItem.Fields("SubTitle").Value)

            ' Chinese and Dutch listings both select the auction radio button. A ListingType that
            ' matches none of the four leaves the radio buttons as they were.
            If rsAddItem.Fields("ListingType").Value = ListingTypeCodeType.Chinese.ToString Then
                radAuction.Checked = True
            ElseIf rsAddItem.Fields("ListingType").Value = ListingTypeCodeType.FixedPriceItem.ToString Then
                radAuctionTypeFixedPrice.Checked = True
            ElseIf rsAddItem.Fields("ListingType").Value = ListingTypeCodeType.Dutch.ToString Then
                radAuction.Checked = True
            ElseIf rsAddItem.Fields("ListingType").Value = ListingTypeCodeType.StoresFixedPrice.ToString Then
                radStoresFixedPrice.Checked = True
            End If

            ' A negative store category still shows "None Selected" but is copied into
            ' StoreCatId1. A null value changes only the label and leaves StoreCatId1 as it was.
            If rsAddItem.Fields("StoreCatId1").Value Is System.DBNull.Value = False Then
                If rsAddItem.Fields("StoreCatId1").Value > -1 Then
                    lblStoresCategory.Text = cStores.GetStoreNameForId(rsAddItem.Fields("StoreCatId1").Value)
                    StoreCatId1 = rsAddItem.Fields("StoreCatId1").Value
                Else
                    lblStoresCategory.Text = "None Selected"
                    StoreCatId1 = rsAddItem.Fields("StoreCatId1").Value
                End If
            Else
                lblStoresCategory.Text = "None Selected"
            End If

            loopy1 = 0
            HeldCatNo1 = rsAddItem.Fields("MainCategoryID").Value

            ' Linear search for the item whose itemdata equals the stored id. If there is no
            ' match, loopy1 stays 0, so the first entry is selected and CategoryID1 is not
            ' updated.
            For loopy = 0 To cboCategory1.Items.Count - 1
                If cboCategory1.Items(loopy).itemdata = HeldCatNo1 Then
                    loopy1 = loopy
                    CategoryID1 = HeldCatNo1
                    Exit For
                End If
            Next
            ' The guard avoids setting SelectedIndex on an empty list, which would raise an error.
            If cboCategory1.Items.Count > 0 Then cboCategory1.SelectedIndex = loopy1

            loopy1 = 0

            HeldCatNo2 = rsAddItem.Fields("SecondaryCategoryID").Value

            For loopy = 0 To cboCategory2.Items.Count - 1
                If cboCategory2.Items(loopy).itemdata = HeldCatNo2 Then
                    loopy1 = loopy
                    CategoryID2 = HeldCatNo2
                    Exit For
                End If
            Next

            If cboCategory2.Items.Count > 0 Then cboCategory2.SelectedIndex = loopy1

            loopy1 = 0
            Dim DurationCombo As String = rsAddItem.Fields("Duration").Value
            ' A stored duration of "0" is shown as the "GTC" entry. Any other text must equal a
            ' combo entry exactly; for example "7" selects the "7" entry, and an unmatched value
            ' selects index 0.
            If DurationCombo = "0" Then DurationCombo = "GTC"

            For loopy = 0 To CboDuration.Items.Count - 1
                If CboDuration.Items(loopy) = DurationCombo Then
                    loopy1 = loopy
                    Exit For
                End If
            Next
            CboDuration.SelectedIndex = loopy1

            ' Prices are shown with two decimals, so a stored 5 becomes "5.00" and 12.5 becomes
            ' "12.50".
            TxtStartPrice.Text = Format(rsAddItem.Fields("StartingPrice").Value, "0.00")
            TxtBuyItNowPrice.Text = Format(rsAddItem.Fields("buyitnowPrice").Value, "0.00")
            TxtReservePrice.Text = Format(rsAddItem.Fields("ReservePrice").Value, "0.00")
            TxtQuantity.Text = rsAddItem.Fields("Quantity").Value

            ChkEnableBestOffer.Checked = rsAddItem.Fields("EnableBestOffer").Value
            chkBuyNowImmediate.Checked = rsAddItem.Fields("ImmediatePayment").Value
            chkPrivateListing.Checked = rsAddItem.Fields("PrivateListing").Value

            shipping.Weight = rsAddItem.Fields("weight").Value
            shipping.ShippingService1 = rsAddItem.Fields("ShippingService1").Value
            shipping.ShippingService2 = rsAddItem.Fields("ShippingService2").Value
            shipping.ShippingService3 = rsAddItem.Fields("ShippingService3").Value

            shipping.ShippingServiceCost1 = rsAddItem.Fields("PostageCost1").Value
            shipping.ShippingServiceCost2 = rsAddItem.Fields("PostageCost2").Value
            shipping.ShippingServiceCost3 = rsAddItem.Fields("PostageCost3").Value

            ' The international services and costs are read only when the first international
            ' service is not null. Otherwise the shipping object keeps its initial values for
            ' them.
            If (rsAddItem.Fields("IntShippingService1").Value Is System.DBNull.Value) = False Then
                shipping.IntShippingService1 = rsAddItem.Fields("IntShippingService1").Value
                shipping.IntShippingService2 = rsAddItem.Fields("IntShippingService2").Value
                shipping.IntShippingService3 = rsAddItem.Fields("IntShippingService3").Value

                shipping.IntShippingServiceCost1 = rsAddItem.Fields("IntShippingCost1").Value
                shipping.IntShippingServiceCost2 = rsAddItem.Fields("IntShippingCost2").Value
                shipping.IntShippingServiceCost3 = rsAddItem.Fields("IntShippingCost3").Value
            End If

            Dim strInsuranceOptions As String = rsAddItem.Fields("InsuranceOption").Value
            If strInsuranceOptions <> "" Then
                ' The stored text must be the name of an InsuranceOptionCodeType member.
                ' Enum.Parse throws on any other non-empty text, and an empty string leaves the
                ' option unset.
                shipping.InsuranceOptions = [Enum].Parse(GetType(InsuranceOptionCodeType), rsAddItem.Fields("InsuranceOption").Value)
            End If

            Dim strIntInsuranceOptions As String = ""
            If (rsAddItem.Fields("IntInsuranceOption").Value Is System.DBNull.Value) = False Then
                strIntInsuranceOptions = rsAddItem.Fields("IntInsuranceOption").Value
                If strIntInsuranceOptions <> "" Then
                    shipping.IntInsuranceOptions = [Enum].Parse(GetType(InsuranceOptionCodeType), rsAddItem.Fields("IntInsuranceOption").Value)
                End If
            End If

            shipping.ShippingInsuranceCost1 = rsAddItem.Fields("InsuranceFee").Value
            If (rsAddItem.Fields("IntInsuranceFee").Value Is System.DBNull.Value) = False Then
                shipping.IntShippingInsuranceCost1 = rsAddItem.Fields("IntInsuranceFee").Value
            Else
                ' A null international insurance fee is loaded as 0.
                shipping.IntShippingInsuranceCost1 = 0
            End If

            shipping.UsesCalcShipping = rsAddItem.Fields("ShipCalculator").Value
            rsCalcShipping = New ADODB.Recordset
            ' 3 is the ADO static cursor. The recordset is opened up to twice in this method: once
            ' for the calculator details and once for the template items.
            rsCalcShipping.CursorType = 3
            rsCalcShipping.ActiveConnection = cnn

            ' Calculator details are read only when the listing used calculated shipping. The
            ' recordset is closed inside this branch so that it can be reopened on TemplateItems
            ' below.
            If rsAddItem.Fields("ShipCalculator").Value Then
                rsCalcShipping.Open("Select * from ShippingCalculator where (SavedItemId=" & PrevItemID.ToString & ")")
                If rsCalcShipping.EOF = False Then
                    shipping.CalcShipping.OriginatingPostalCode = rsCalcShipping.Fields("PostalCode").Value
                    shipping.CalcShipping.PackageDepth = rsCalcShipping.Fields("PackageDepth").Value
                    shipping.CalcShipping.PackageLength = rsCalcShipping.Fields("PackageLength").Value
                    shipping.CalcShipping.PackageWidth = rsCalcShipping.Fields("PackageWidth").Value
                    shipping.CalcShipping.PackagingHandlingCosts = rsCalcShipping.Fields("PackageHandlingCosts").Value
                    shipping.CalcShipping.ShippingIrregular = rsCalcShipping.Fields("ShippingIrregular").Value
                    shipping.CalcShipping.ShippingPackage = rsCalcShipping.Fields("ShippingPackage").Value
                    shipping.CalcShipping.WeightMajor = rsCalcShipping.Fields("WeightMajor").Value
                    shipping.CalcShipping.WeightMinor = rsCalcShipping.Fields("WeightMinor").Value
                End If
                rsCalcShipping.Close()
            End If

            ' Passed to the shipping control only after every shipping field has been set, in one
            ' call.
            CtlShipping1.FillValues(shipping)

            chkPaypal.Checked = rsAddItem.Fields("paypal").Value
            chkPostalorder.Checked = rsAddItem.Fields("postalorder_bankersdraft").Value
            chkPersonalCheque.Checked = rsAddItem.Fields("PersonalCheque").Value
            chkOther.Checked = rsAddItem.Fields("OtherSeeDescription").Value
            chkCreditCards.Checked = rsAddItem.Fields("CreditCards").Value
            chkEscrow.Checked = rsAddItem.Fields("Escrow").Value

            ' A null PayPal address shows as empty text instead of failing the assignment.
            If rsAddItem.Fields("PaypalEmailAddress").Value Is System.DBNull.Value = False Then
                txtPaypalemail.Text = rsAddItem.Fields("Paypalemailaddress").Value
            Else
                txtPaypalemail.Text = ""
            End If

            CtlShipToLocations.FillInitialValuesFromString(rsAddItem.Fields("ShipToLocations").Value)

            TxtLocation.Text = rsAddItem.Fields("Location").Value

            ChkBoldTitle.Checked = rsAddItem.Fields("Bold").Value
            ChkHighLight.Checked = rsAddItem.Fields("Highlight").Value
            chkGallery.Checked = rsAddItem.Fields("GalleryOption").Value
            chkGalleryFeatured.Checked = rsAddItem.Fields("GalleryFeatured").Value
            chkFeaturedPlus.Checked = rsAddItem.Fields("FeaturedPlus").Value
            chkHomePageFeatured.Checked = rsAddItem.Fields("HomePageFeatured").Value
            txtAdditionalInformation.Text = IIf((rsAddItem.Fields("AdditionalInformation").Value Is System.DBNull.Value), "", rsAddItem.Fields("AdditionalInformation").Value)

            Dim StrAuctionDescription As String = IIf((rsAddItem.Fields("AuctionDescription").Value Is System.DBNull.Value), "", rsAddItem.Fields("AuctionDescription").Value)

            If rsAddItem.Fields("PaymentInstructions").Value Is System.DBNull.Value Then
                txtPayment.Text = ""
            Else
                txtPayment.Text = RemoveDouble(rsAddItem.Fields("PaymentInstructions").Value)
            End If

            If rsAddItem.Fields("ReturnsPolicy").Value Is System.DBNull.Value Then
                txtReturns.Text = ""
            Else
                txtReturns.Text = RemoveDouble(rsAddItem.Fields("ReturnsPolicy").Value)
            End If

            txtSKU.Text = rsAddItem.Fields("txtSKU").Value

            ' Only rows with ItemType 0 are loaded. Their presence, together with TemplateType,
            ' chooses the description layout below.
            rsCalcShipping.Open("Select * from TemplateItems where SavedItemId=" & PrevItemID.ToString & " and ItemType=0")

            '' No items present, so the current listing could be a template item

            If rsCalcShipping.EOF Then
                ' Free-edit layout: the saved HTML fills both the plain text box and the HTML
                ' editor.
                txtDescription.Text = rsAddItem.Fields("ItemDescription").Value
                HtmlEdit.InnerHtml = txtDescription.Text

                SelectTemplateItem(cTemplates.TemplateListingType.FreeEdit)

            Else
                ' TemplateType 1 loads each row as a titled item with its own thumbnail. Any other
                ' value loads the rows as a picture set.
                If u = 1 Then
                    txtDescription.Text = rsAddItem.Fields("ItemDescription").Value
                    txtAuctionDescription.Text = StrAuctionDescription

                    SelectTemplateItem(cTemplates.TemplateListingType.MultipleItems)
                    If FLVFilename = "" Then
                        chkMultiItemsUseVideo.Checked = False
                        lblMultiItemsVideoFilename.Text = ""
                    Else
                        chkMultiItemsUseVideo.Checked = True
                        ' Keeps only the text after the last backslash, so "C:\vids\clip.flv"
                        ' shows "clip.flv". With no backslash, InStrRev returns 0 and the whole
                        ' string is shown.
                        lblMultiItemsVideoFilename.Text = Mid$(FLVFilename, InStrRev(FLVFilename, "\") + 1)
                    End If

                    ReDim DescItems(0)
                    loopy = 0
                    Do While rsCalcShipping.EOF = False
                        ' Each row is wrapped separately, so an image that fails to load reports
                        ' an error and the loop moves on to the next row. loopy still advances, so
                        ' that slot keeps whatever fields were set before the failure.
                        Try
                            ReDim Preserve DescItems(loopy + 1)

                            With DescItems(loopy)
                                .Description = rsCalcShipping.Fields("ItemDescription").Value
                                .Title = rsCalcShipping.Fields("ItemTitle").Value

                                .PicImageFilename = rsCalcShipping.Fields("LocalItemPicture").Value
                                .ImageRotated = rsCalcShipping.Fields("Rotate").Value

                                Dim x12 As New LoadThumbsAndRotate
                                Dim bmp As Bitmap = x12.LoadBigImage(rsCalcShipping.Fields("LocalItemPicture").Value)
                                Dim Ar As Image

                                ' The thumbnail is bounded to 96 on its longer side: landscape
                                ' images pass 96 as the width argument, all others pass it as the
                                ' height argument.
                                If bmp.Width > bmp.Height Then
                                    Ar = x12.LoadImageAndRotate(bmp, 96, 0, LastOrientation)
                                Else
                                    Ar = x12.LoadImageAndRotate(bmp, 0, 96, LastOrientation)
                                End If

                                If DescItems(loopy).ImageRotated > 0 Then
                                    Dim r As New RotateImage
                                    Ar = r.DoRotate(Ar, DescItems(loopy).ImageRotated)
                                End If
                                ' A clone is stored because Ar and bmp are disposed straight
                                ' after, and the stored image must outlive them.
                                .picimage = Ar.Clone
                                Ar.Dispose()
                                bmp.Dispose()

                                .GalleryImage = rsCalcShipping.Fields("IsGalleryItem").Value
                                ' A gallery row also fills the single-item preview controls. If
                                ' several rows are flagged, the last one read is the one shown.
                                If rsCalcShipping.Fields("IsGalleryItem").Value Then

                                    picItemPicture.Image = .picimage
                                    picItemPicture.Tag = .PicImageFilename

                                    txtItemTitle.Text = .Title
                                    txtItemDescription.Text = .Description

                                End If
                            End With

                        Catch ex As Exception

                            MsgBox2.MsgBox3("Image problem on load previous item : " & ex.Message, MsgBox2.MsgType.ProgramError)
                        End Try

                        loopy = loopy + 1
                        rsCalcShipping.MoveNext()
                    Loop

                    ' Called once, after every item row has been loaded into DescItems.
                    RedoTable(-1)
                Else
                    SelectTemplateItem(cTemplates.TemplateListingType.MultiplePics)
                    If FLVFilename = "" Then
                        chkMultiPicsVideo.Checked = False
                        lblMultiPicsVideoFilename.Text = ""
                    Else
                        chkMultiPicsVideo.Checked = True
                        lblMultiPicsVideoFilename.Text = Mid$(FLVFilename, InStrRev(FLVFilename, "\") + 1)
                    End If
                    txtAuctionDesc.Text = StrAuctionDescription

                    ' The HTML editor is filled from the first TemplateItems row only.
                    HtmlEditMP.InnerHtml = rsCalcShipping.Fields("ItemDescription").Value

                    ' Gives 24 slots, indices 0 to 23, so at most 24 pictures can be loaded here.
                    ReDim SelectedPics(23)
                    loopy = 0
                    Do While rsCalcShipping.EOF = False
                        SelectedPics(loopy).LocalFilename = ""
                        SelectedPics(loopy).RemoteFilename = rsCalcShipping.Fields("RemoteItemPicture").Value
                        SelectedPics(loopy).Filename = rsCalcShipping.Fields("LocalItemPicture").Value
                        SelectedPics(loopy).Rotate = rsCalcShipping.Fields("Rotate").Value

                        Dim x1 As New LoadThumbsAndRotate
                        Dim bmp As Bitmap = x1.LoadBigImage(rsCalcShipping.Fields("LocalItemPicture").Value)
                        Dim Ar As Image

                        ' A row whose image does not load is skipped without advancing loopy. The
                        ' next row then reuses the same slot and overwrites its filenames.
                        If Not bmp Is Nothing Then
                            If bmp.Width > bmp.Height Then
                                Ar = x1.LoadImageAndRotate(bmp, 96, 0, LastOrientation)
                            Else
                                Ar = x1.LoadImageAndRotate(bmp, 0, 96, LastOrientation)
                            End If

                            SelectedPics(loopy).PicImage = Ar.Clone
                            Ar.Dispose()
                            bmp.Dispose()
                            If SelectedPics(loopy).Rotate > 0 Then
                                Dim r As New RotateImage
                                Dim Br As Image
                                ' Rotation works on a clone, which is disposed afterwards, while
                                ' the rotated result replaces PicImage.
                                Br = SelectedPics(loopy).PicImage.Clone
                                SelectedPics(loopy).PicImage = r.DoRotate(Br, SelectedPics(loopy).Rotate)
                                Br.Dispose()
                            End If


                            ' The first picture that loads becomes both the item picture and the
                            ' gallery picture. Its tag is LocalFilename, which was set to an empty
                            ' string above.
                            If loopy = 0 Then
                                picItemPicture.Image = SelectedPics(loopy).PicImage
                                picGalleryPicture.Tag = SelectedPics(0).LocalFilename

                                picGalleryPicture.Image = SelectedPics(loopy).PicImage
                                picItemPicture.Tag = SelectedPics(0).LocalFilename

                                GalleryImage = picItemPicture.Image
                                GalleryPic = True
                            End If
                            loopy += 1
                        End If
                        rsCalcShipping.MoveNext()
                    Loop
                    RedoMP()
                End If
            End If
            rsCalcShipping.Close()

            ' A stored gallery file name takes priority over the picture chosen in the loop, and
            ' ModArray(0) records that name.
            If rsAddItem.Fields("GalleryPictureFilename").Value <> "" Then
                Dim x1 As New ProcessFiles
                picGalleryPicture.Image = x1.GetGalleryImage(rsAddItem.Fields("GalleryPictureFilename").Value)
                picGalleryPicture.Tag = rsAddItem.Fields("GalleryPictureFilename").Value

                ModArray(0) = rsAddItem.Fields("GalleryPictureFilename").Value
            End If
        End If
        ' Reached whether or not a row was found, so the main recordset is always closed on normal
        ' exit.
        rsAddItem.Close()
    End Sub

#End Region

End Class
