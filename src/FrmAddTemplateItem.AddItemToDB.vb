Imports System.Data.OleDb
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Util
Imports DalriRa.AddVerifyItem
Imports eBay.Service.Core.Soap
Imports ADODB

Partial Public Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the form's current listing as a saved item, and when ListedItemId is non-empty it also
    ''' records it as listed with its Fee. The ListedItems row is built from itemdetails and the
    ''' form's controls. If a row matching the SKU or the generated saved name exists, the user is
    ''' asked whether to overwrite it. The method then writes SavedItems, an optional
    ''' ShippingCalculator row and one TemplateItems row per description item or picture, all keyed
    ''' by the resolved saved item id; UploadFiles rows are added only for listed items.
    ''' </summary>
    Private Sub AddItemToDB(ByVal itemdetails As AddItemType, Optional ByVal ListedItemId As String = "", Optional ByVal Fee As Single = 0)
        Dim objDB As New cDatabase

        ' A non-empty ListedItemId marks a listing that was actually placed, so its id and Fee go
        ' into ListingFees as a separate write before the main record is built.
        If ListedItemId <> "" Then
            objDB.UpdateInit()
            objDB.UpdateAdd("ItemId", ListedItemId)
            objDB.UpdateAdd("ListingFee", Fee)
            objDB.CreateWrite("ListingFees")
        End If

        Dim returns As String = txtReturns.Text
        Dim paymentinstructions As String = txtPayment.Text

        ' PaymentInstructionsUsed is true only when the payment text box holds at least one
        ' character.
        Dim paymentinstructionsused As Boolean = (txtPayment.Text.Length > 0)
        Dim ctrcount As Object
        Dim strsql As Integer
        ' UpdateInit comes before each group of UpdateAdd calls in this method, so every
        ' CreateWrite or UpdateOrCreateWrite uses only the pairs gathered since the last
        ' UpdateInit.
        objDB.UpdateInit()
        'add data to stop duplicate and then item listed in ebay items posted to ebay and also click listed updates items
        If ListedItemId <> "" Then
            objDB.UpdateAdd("ListingItemId", ListedItemId)
            objDB.UpdateAdd("ListingTime", Now.ToUniversalTime.ToString)
        End If

        objDB.UpdateAdd("userid", CurrentUserID)
        ' The TemplateItem column is True for MultipleItems and MultiplePics and False for
        ' FreeEdit. TemplateType follows the same split: 1 for MultipleItems, 2 for MultiplePics,
        ' 0 otherwise, and only the two template modes also store the LastTemplate id, category
        ' and markup.
        objDB.UpdateAdd("TemplateItem", TemplateItem = cTemplates.TemplateListingType.MultipleItems Or TemplateItem = cTemplates.TemplateListingType.MultiplePics)
        If TemplateItem = cTemplates.TemplateListingType.MultipleItems Or TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
            objDB.UpdateAdd("TemplateId", LastTemplate.TemplateId)
            objDB.UpdateAdd("TemplateCategoryId", LastTemplate.TemplateCategoryId)
            objDB.UpdateAdd("Template", LastTemplate.TemplateString)

            If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                objDB.UpdateAdd("TemplateType", 1)
            ElseIf TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                objDB.UpdateAdd("TemplateType", 2)
            End If
        Else
            objDB.UpdateAdd("TemplateType", 0)
        End If

        objDB.UpdateAdd("VideoHTML", FLVFilename)


        ' The auction description comes from txtAuctionDescription in MultipleItems mode and from
        ' txtAuctionDesc in every other mode; SavedName below always uses txtAuctionDesc.
        If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
            objDB.UpdateAdd("AuctionDescription", txtAuctionDescription.Text)
        Else
            objDB.UpdateAdd("AuctionDescription", txtAuctionDesc.Text)
        End If

        objDB.UpdateAdd("AdditionalInformation", txtAdditionalInformation.Text)


        objDB.UpdateAdd("MainCategoryID", CLng(itemdetails.PrimaryCategory))
        ' SecondaryCategoryID is added only when the category is not Nothing and is -1 or above;
        ' otherwise that column is not part of the write.
        If itemdetails.SecondaryCategory > -1 And (itemdetails.SecondaryCategory IsNot Nothing) Then
            objDB.UpdateAdd("SecondaryCategoryID", CLng(itemdetails.SecondaryCategory))
        End If
        objDB.UpdateAdd("ListingType", CStr(itemdetails.ListingType.ToString))

        objDB.UpdateAdd("StoreCatId1", itemdetails.StoreCat1)
        objDB.UpdateAdd("StoreCatId2", itemdetails.StoreCat2)
        ' Location, title, subtitle and description pass through removebadchars before storage,
        ' unlike SKU and the PayPal address, which are stored as typed.
        objDB.UpdateAdd("Location", removebadchars(itemdetails.Location))
        objDB.UpdateAdd("ItemTitle", removebadchars(itemdetails.Title))
        objDB.UpdateAdd("SubTitle", removebadchars(itemdetails.SubTitle))

        objDB.UpdateAdd("ItemDescription", removebadchars(itemdetails.Description))
        objDB.UpdateAdd("reservePrice", itemdetails.ReservePrice)
        objDB.UpdateAdd("BuyItNowPrice", itemdetails.BuyItNowPrice)
        objDB.UpdateAdd("StartingPrice", itemdetails.StartPrice)
        objDB.UpdateAdd("ImmediatePayment", itemdetails.BuyNowImmediate)
        objDB.UpdateAdd("EnableBestOffer", itemdetails.BestOfferEnabled)

        objDB.UpdateAdd("DonateToCharity", False)
        objDB.UpdateAdd("DonateToCharityName", "")
        objDB.UpdateAdd("DonateCharityPercentage", 0)

        ' The listing duration code is turned into its external form by
        ' ListItem.ConvertDurationTypeToExternal and then stored as an integer.
        objDB.UpdateAdd("Duration", CInt(ListItem.ConvertDurationTypeToExternal(itemdetails.ListingDuration)))
        objDB.UpdateAdd("PrivateListing", itemdetails.privateListing)
        objDB.UpdateAdd("Quantity", CInt(itemdetails.Quantity))


        ' Only the first entry of PictureList is kept as the gallery picture, and an empty string
        ' is stored when there is no list.
        If itemdetails.PictureList IsNot Nothing Then
            objDB.UpdateAdd("GalleryPictureFilename", itemdetails.PictureList(0).ToString)
        Else
            objDB.UpdateAdd("GalleryPictureFilename", "")
        End If

        ' Photo enhancements are stored only when the picture display box is not set to "None";
        ' otherwise the column is cleared to an empty string.
        If cboPicDisplay.Text <> "None" Then
            objDB.UpdateAdd("Enhancements", CStr(itemdetails.PhotoEnhancements.ToString))
        Else
            objDB.UpdateAdd("Enhancements", "")
        End If

        objDB.UpdateAdd("GalleryOption", itemdetails.GalleryOption)
        objDB.UpdateAdd("GalleryFeatured", itemdetails.GalleryFeatured)


        Dim checkindex As Integer

        ' HomePageFeatured and FeaturedPlus are written only as True when the enhancement appears
        ' in ListingEnhancements. When it is absent, the column is left out of the write entirely
        ' rather than set to False.
        checkindex = itemdetails.ListingEnhancements.IndexOf(ListingEnhancementsCodeType.HomePageFeatured)
        If checkindex > -1 Then objDB.UpdateAdd("HomePageFeatured", True)

        checkindex = itemdetails.ListingEnhancements.IndexOf(ListingEnhancementsCodeType.Featured)
        If checkindex > -1 Then objDB.UpdateAdd("FeaturedPlus", True)

        objDB.UpdateAdd("SuperSizePictures", False)
        objDB.UpdateAdd("PictureShow", False)
        objDB.UpdateAdd("PicturePack", False)

        objDB.UpdateAdd("Bold", ChkBoldTitle.Checked)
        objDB.UpdateAdd("Highlight", ChkHighLight.Checked)
        objDB.UpdateAdd("FeaturedCategoryAuction", chkFeaturedCategoryAuction.Checked)

        objDB.UpdateAdd("CounterType", "")

        Dim shippingrec As ctlShipping.ShippingDetailsType
        ' All shipping values are read once into a single record. Three domestic and three
        ' international service/cost pairs plus their insurance settings are copied from it column
        ' by column.
        shippingrec = CtlShipping1.ReadAllValues
        objDB.UpdateAdd("Weight", shippingrec.Weight)
        objDB.UpdateAdd("ShippingService1", shippingrec.ShippingService1)
        objDB.UpdateAdd("PostageCost1", shippingrec.ShippingServiceCost1)
        objDB.UpdateAdd("ShippingService2", shippingrec.ShippingService2)
        objDB.UpdateAdd("PostageCost2", shippingrec.ShippingServiceCost2)
        objDB.UpdateAdd("ShippingService3", shippingrec.ShippingService3)
        objDB.UpdateAdd("PostageCost3", shippingrec.ShippingServiceCost3)

        objDB.UpdateAdd("InsuranceOption", CStr(shippingrec.InsuranceOptions.ToString))
        objDB.UpdateAdd("InsuranceFee", shippingrec.ShippingInsuranceCost1)

        objDB.UpdateAdd("IntShippingService1", shippingrec.IntShippingService1)
        objDB.UpdateAdd("IntShippingCost1", shippingrec.IntShippingServiceCost1)
        objDB.UpdateAdd("IntShippingService2", shippingrec.IntShippingService2)
        objDB.UpdateAdd("IntShippingCost2", shippingrec.IntShippingServiceCost2)
        objDB.UpdateAdd("IntShippingService3", shippingrec.IntShippingService3)
        objDB.UpdateAdd("IntShippingCost3", shippingrec.IntShippingServiceCost3)

        objDB.UpdateAdd("IntInsuranceOption", CStr(shippingrec.IntInsuranceOptions.ToString))
        objDB.UpdateAdd("IntInsuranceFee", shippingrec.IntShippingInsuranceCost1)


        objDB.UpdateAdd("PostageDiscountOffered", False)

        objDB.UpdateAdd("ReturnsAccepted", False)

        objDB.UpdateAdd("ReturnsPolicy", removebadchars(returns))
        objDB.UpdateAdd("PaymentInstructions", removebadchars(paymentinstructions))

        objDB.UpdateAdd("InsuranceTotal", 0)

        objDB.UpdateAdd("ShipToLocations", CtlShipToLocations.ReturnValuesAsString)

        ' ShipCalculator records whether calculated shipping is in use, which is the same test
        ' that later decides whether a ShippingCalculator row is written.
        objDB.UpdateAdd("ShipCalculator", CtlShipping1.GetShippingTypesUsed.Calculated)

        'Payment details

        objDB.UpdateAdd("Paypal", chkPaypal.Checked)
        objDB.UpdateAdd("PostalOrder_BankersDraft", chkPostalorder.Checked)
        objDB.UpdateAdd("PersonalCheque", chkPersonalCheque.Checked)
        objDB.UpdateAdd("OtherSeeDescription", chkOther.Checked)
        objDB.UpdateAdd("CreditCards", chkCreditCards.Checked)

        objDB.UpdateAdd("Paypalemailaddress", txtPaypalemail.Text)

        objDB.UpdateAdd("Escrow", chkEscrow.Checked)

        objDB.UpdateAdd("PaymentInstructionsUsed", paymentinstructionsused)

        objDB.UpdateAdd("txtSKU", txtSKU.Text)

        ' SavedName joins title, subtitle, start price text, listing type, primary category and
        ' txtAuctionDesc with no separators, and together with the SKU it identifies an existing
        ' saved listing. For example, title "Lamp", empty subtitle, price "5", a listing type
        ' rendered as "Chinese", category 123 and empty description give "Lamp5Chinese123".
        Dim SavedName As String
        SavedName = ""
        SavedName = SavedName & TxtTitle.Text
        SavedName = SavedName & TxtSubtitle.Text
        SavedName = SavedName & TxtStartPrice.Text
        SavedName = SavedName & itemdetails.ListingType.ToString
        SavedName = SavedName & itemdetails.PrimaryCategory.ToString
        SavedName = SavedName & txtAuctionDesc.Text
        objDB.UpdateAdd("txtSavedListingName", SavedName)

        Dim myid As Long
        ' A result above 0 means getSavedItemId found an existing saved item for this SKU and
        ' name.
        myid = cSavedItems.getSavedItemId(txtSKU.Text, SavedName)

        ' Without a SKU the match came from the name and the prompt is titled "Listing already
        ' exists"; with a SKU it is titled "SKU already exists". Answering No sets myid to 0, so a
        ' new ListedItems row is created instead of overwriting.
        If txtSKU.Text.Length = 0 And SavedName.Length > 0 And myid > 0 Then
            'check if the user wants to update
            Dim rply As DialogResult
            rply = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "Listing already exists")
            If rply = Windows.Forms.DialogResult.No Then
                myid = 0
            End If
        ElseIf txtSKU.Text.Length > 0 And myid > 0 Then
            Dim rply As DialogResult
            rply = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "SKU already exists")
            If rply = Windows.Forms.DialogResult.No Then
                myid = 0
            End If
        End If

        ' When overwriting, the old ShippingCalculator, ListedAttSet and TemplateItems rows for
        ' this id are deleted first. This stops the TemplateItems rows inserted below from adding
        ' to the old ones. strsql only receives affected-record counts here.
        If myid > 0 Then
            'delete old calc shipping
            cnn.Execute("Delete * from ShippingCalculator where SavedItemId=" & CStr(myid), strsql)
            'delete old listed items attributuset
            cnn.Execute("Delete * from ListedAttSet where SavedItemId=" & CStr(myid), strsql)
            cnn.Execute("Delete * from TemplateItems where SavedItemId=" & CStr(myid), strsql)
            ' UpdateOrCreateWrite is given the criterion savedItemId=<myid>, so the existing
            ' ListedItems row is rewritten with the fields gathered above.
            strsql = objDB.UpdateOrCreateWrite("ListedItems", "savedItemId=" & CStr(myid)).RecordsAffected
        Else
            strsql = objDB.CreateWrite("ListedItems").RecordsAffected
        End If

        ' The id is looked up again after the write so that a newly created row's id is used for
        ' every child row below. This relies on the same SKU and SavedName finding it.
        myid = cSavedItems.getSavedItemId(txtSKU.Text, SavedName)

        objDB.UpdateInit()
        objDB.UpdateAdd("SavedId", myid)
        objDB.UpdateAdd("UpdateTime", Now())
        ' The SavedItems row for this id is written with the current local time as UpdateTime,
        ' keyed by savedid.
        strsql = objDB.UpdateOrCreateWrite("SavedItems", "savedid=" & CStr(myid)).RecordsAffected

        ' The ShippingCalculator row holds package size, weight, handling cost and origin postal
        ' code. It is written only when calculated shipping is in use and is keyed by SavedItemId.
        If CtlShipping1.GetShippingTypesUsed.Calculated Then
            Dim calcshippingrec As ctlShipping.CalcShippingType
            calcshippingrec = CtlShipping1.GetCalcShippingOptions

            objDB.UpdateInit()
            objDB.UpdateAdd("SavedItemId", myid)

            objDB.UpdateAdd("PostalCode", calcshippingrec.OriginatingPostalCode)
            objDB.UpdateAdd("PackageDepth", calcshippingrec.PackageDepth)
            objDB.UpdateAdd("PackageLength", calcshippingrec.PackageLength)
            objDB.UpdateAdd("PackageWidth", calcshippingrec.PackageWidth)
            objDB.UpdateAdd("PackageHandlingCosts", calcshippingrec.PackagingHandlingCosts)
            objDB.UpdateAdd("ShippingIrregular", calcshippingrec.ShippingIrregular)
            objDB.UpdateAdd("ShippingPackage", calcshippingrec.ShippingPackage)
            objDB.UpdateAdd("WeightMajor", calcshippingrec.WeightMajor)
            objDB.UpdateAdd("WeightMinor", calcshippingrec.WeightMinor)
            objDB.UpdateOrCreateWrite("ShippingCalculator", "SavedItemId=" & myid.ToString)

        End If

        Dim i As Integer

        ' FreeEdit writes no TemplateItems rows. MultipleItems writes one row per DescItems entry,
        ' and the other mode writes one row per filled slot among the first eight SelectedPics.
        If TemplateItem = cTemplates.TemplateListingType.FreeEdit Then
            'no template pictures for free edit listings
        ElseIf TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
            ' The loop stops one short of UBound(DescItems), which matches the range used when
            ' items are reloaded in btnLoadPreviousItem_Click.
            For i = 0 To UBound(DescItems) - 1

                Dim Values As String
                Dim Fields As String
                Dim InsertQuery As String

                'put all items in database.
                Fields = "INSERT into TemplateItems ("
                ' Fields collects the bracketed column list and Values the literals, and the two
                ' are joined into "INSERT into TemplateItems ([SavedItemId],...) VALUES (id,...)".
                ' Text values are quoted after removebadchars, while RemoteItemPicture instead has
                ' its single quotes doubled.
                Values = ") VALUES ("

                Fields = Fields & "[SavedItemId]" & ","
                Values = Values & myid.ToString & ","

                Fields = Fields & "[IsGalleryItem]" & ","
                ' Each description item carries its own gallery flag here, whereas in the picture
                ' branch only slot 0 is flagged.
                If DescItems(i).GalleryImage = True Then
                    Values = Values & "true,"
                Else
                    Values = Values & "false,"
                End If

                Fields = Fields & "[ItemTitle]" & ","
                Values = Values & "'" & removebadchars(DescItems(i).Title) & "',"

                Fields = Fields & "[ItemDescription]" & ","
                Values = Values & "'" & removebadchars(DescItems(i).Description) & "',"

                Fields = Fields & "[LocalItemPicture]" & ","
                Values = Values & "'" & removebadchars(DescItems(i).PicImageFilename) & "',"

                Fields = Fields & "[ItemType]" & ","
                Values = Values & "0,"


                ' SentToServer is stored as false for a listed item and true for one that is only
                ' saved.
                If ListedItemId <> "" Then
                    Fields = Fields & "[SentToServer]" & ","
                    Values = Values & "false,"
                Else
                    Fields = Fields & "[SentToServer]" & ","
                    Values = Values & "true,"
                End If

                'note rotate is not processed as it will be above limit
                'for a user so we have ot save it
                Fields = Fields & "[Rotate]" & ","
                ' Rotate is written unquoted from ImageRotated.ToString, while the picture branch
                ' quotes its Rotate value.
                Values = Values & "" & DescItems(i).ImageRotated.ToString & ","

                Fields = Fields & "[RemoteItemPicture]"
                Values = Values & "'" & Replace(DescItems(i).UploadedFilename, "'", "''") & "')"

                InsertQuery = Fields & Values

                ' ctrcount receives the number of records the insert affected.
                cnn.Execute(InsertQuery, ctrcount)

                'update /create upload files table
                'so files can be deleted when user is finished with this table
                If ListedItemId <> "" Then
                    ' Each UploadFiles row repeats the local and remote filenames of the
                    ' TemplateItems row just inserted, with ItemType 0 for a picture and
                    ' SentToServer False.
                    objDB.UpdateInit()
                    objDB.UpdateAdd("UserId", CurrentUserID)
                    objDB.UpdateAdd("SavedItemId", myid)
                    objDB.UpdateAdd("ItemType", 0)
                    objDB.UpdateAdd("Rotate", DescItems(i).ImageRotated)
                    objDB.UpdateAdd("Scaling", 0)
                    objDB.UpdateAdd("SentToServer", False)
                    objDB.UpdateAdd("LocalItemPicture", DescItems(i).PicImageFilename)
                    objDB.UpdateAdd("RemoteItemPicture", DescItems(i).UploadedFilename)
                    objDB.CreateWrite("UploadFiles")

                End If

            Next

        Else

            ' Slots 0 to 7 are checked, and a slot with an empty RemoteFilename is skipped. Every
            ' row written gets an empty title and the same HtmlEditMP HTML as its description.
            For i = 0 To 7

                If SelectedPics(i).RemoteFilename <> "" Then
                    Dim Values As String
                    Dim Fields As String
                    Dim InsertQuery As String

                    'put all items in database.
                    Fields = "INSERT into TemplateItems ("
                    Values = ") VALUES ("

                    Fields = Fields & "[SavedItemId]" & ","
                    Values = Values & myid.ToString & ","

                    Fields = Fields & "[IsGalleryItem]" & ","
                    ' Only slot 0 is flagged as the gallery item, and only when it has a remote
                    ' filename.
                    If i = 0 Then
                        Values = Values & "true,"
                    Else
                        Values = Values & "false,"
                    End If

                    Fields = Fields & "[ItemTitle]" & ","
                    Values = Values & "'" & "" & "',"

                    Fields = Fields & "[ItemDescription]" & ","
                    Values = Values & "'" & removebadchars(HtmlEditMP.InnerHtml) & "',"

                    Fields = Fields & "[LocalItemPicture]" & ","
                    Values = Values & "'" & removebadchars(SelectedPics(i).Filename) & "',"


                    Fields = Fields & "[Rotate]" & ","
                    Values = Values & "'" & SelectedPics(i).Rotate & "',"

                    Fields = Fields & "[ItemType]" & ","
                    Values = Values & "0,"

                    If ListedItemId <> "" Then
                        Fields = Fields & "[SentToServer]" & ","
                        Values = Values & "false,"
                    Else
                        Fields = Fields & "[SentToServer]" & ","
                        Values = Values & "true,"

                    End If

                    Fields = Fields & "[RemoteItemPicture]"
                    Values = Values & "'" & Replace(SelectedPics(i).RemoteFilename, "'", "''") & "')"

                    InsertQuery = Fields & Values

                    cnn.Execute(InsertQuery, ctrcount)

                    'update /create upload files table
                    'so files can be deleted when user is finished with this table
                    If ListedItemId <> "" Then
                        objDB.UpdateInit()
                        objDB.UpdateAdd("UserId", CurrentUserID)
                        objDB.UpdateAdd("SavedItemId", myid)
                        objDB.UpdateAdd("ItemType", 0)
                        objDB.UpdateAdd("Rotate", SelectedPics(i).Rotate)
                        objDB.UpdateAdd("Scaling", 0)
                        objDB.UpdateAdd("SentToServer", False)
                        objDB.UpdateAdd("LocalItemPicture", SelectedPics(i).Filename)
                        objDB.UpdateAdd("RemoteItemPicture", SelectedPics(i).RemoteFilename)
                        objDB.CreateWrite("UploadFiles")

                    End If

                End If

            Next

        End If

        ' A video is recorded only for a listed item that has an FLV file. It gets ItemType 1 rows
        ' in both UploadFiles and TemplateItems, which sets it apart from the ItemType 0 picture
        ' rows.
        If FLVFilename <> "" And ListedItemId <> "" Then

            objDB.UpdateInit()
            objDB.UpdateAdd("UserId", CurrentUserID)
            objDB.UpdateAdd("SavedItemId", myid)
            objDB.UpdateAdd("ItemType", 1)
            objDB.UpdateAdd("Rotate", 0)
            objDB.UpdateAdd("Scaling", 0)
            objDB.UpdateAdd("SentToServer", False)
            objDB.UpdateAdd("LocalItemPicture", FLVFilename)
            objDB.UpdateAdd("RemoteItemPicture", UploadedVideoFilename)
            objDB.CreateWrite("UploadFiles")

            objDB.UpdateInit()
            objDB.UpdateAdd("SavedItemId", myid)
            objDB.UpdateAdd("LocalItemPicture", FLVFilename)
            objDB.UpdateAdd("RemoteItemPicture", UploadedVideoFilename)
            objDB.UpdateAdd("SentToServer", False)
            objDB.UpdateAdd("ItemType", 1)
            objDB.CreateWrite("TemplateItems")


        End If

    End Sub
    Private Sub Panel13_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel13.Paint

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' ReDim without Preserve replaces SelectedPics with 24 empty elements (indices 0 to 23)
        ' before the form closes.
        ReDim SelectedPics(23)
        Me.Close()
    End Sub
    Private Sub lblTemplateItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Switches the form to MultipleItems mode and shows its tab.
        SelectTemplateItem(cTemplates.TemplateListingType.MultipleItems)

    End Sub
    ''' <summary>
    ''' Stores the chosen mode in TemplateItem, which AddItemToDB and btnLoadPreviousItem_Click
    ''' read, and shows the matching tab. Any other value changes the mode but leaves the selected
    ''' tab as it is.
    ''' </summary>
    Private Sub SelectTemplateItem(ByVal value As cTemplates.TemplateListingType)
        TemplateItem = value

        Select Case value
            Case cTemplates.TemplateListingType.MultipleItems
                tabCtlListingType.SelectedTab = tabMultiItems
            Case cTemplates.TemplateListingType.FreeEdit
                tabCtlListingType.SelectedTab = tabFreeEdit
            Case cTemplates.TemplateListingType.MultiplePics
                tabCtlListingType.SelectedTab = tabMultiPics

        End Select
    End Sub
    Private Sub lblHTMLEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Switches the form to FreeEdit mode and shows its tab.
        SelectTemplateItem(cTemplates.TemplateListingType.FreeEdit)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The HTML editor is shown modally and disposed once it closes.
        Dim frmEdit As New frmEditHTML
        frmEdit.ShowDialog()
        frmEdit.Dispose()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Copies the HTML from HtmlEdit into txtDescription.
        txtDescription.Text = HtmlEdit.InnerHtml
    End Sub
    Private Sub btnLoadPreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadPreviousItem.Click
        ' PreviousItemID is reset to 0 before the dialog opens, so no item is loaded unless its
        ' value is above 0 once the dialog closes. The store categories are reset to -1.
        StoreCatId1 = -1
        StoreCatId2 = -1
        PreviousItemID = 0

        Dim Savfrmloadpreviousitem As New frmLoadPreviousItem

        Savfrmloadpreviousitem.context = Context

        Savfrmloadpreviousitem.ShowDialog()

        Savfrmloadpreviousitem.Dispose()

        ' SavedItemId takes PreviousItemID even when it is 0, so cancelling the dialog also clears
        ' the current saved item id.
        SavedItemId = PreviousItemID

        If PreviousItemID > 0 Then
            ' The shipping control is reinitialised and the description cleared before the
            ' previous item's values are loaded into the form.
            CtlShipping1.Initialize()

            Dim i As Integer

            txtDescription.Text = ""
            Try
                LoadPreviousItem(PreviousItemID)

                'we have to reprocess any pictures

                If TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    ' Stored picture filenames are run through ProcessFileToEbay again to rebuild
                    ' each LocalFilename, and an entry with no filename gets an empty string. The
                    ' loop is skipped when the upper bound is 0 and stops one short of it
                    ' otherwise; DoEvents lets the form repaint between files.
                    If SelectedPics.GetUpperBound(0) > 0 Then
                        Dim filereader As New ProcessFiles

                        For i = 0 To SelectedPics.GetUpperBound(0) - 1
                            If SelectedPics(i).Filename IsNot Nothing Then
                                SelectedPics(i).LocalFilename = filereader.ProcessFileToEbay(SelectedPics(i).Filename)
                                My.Application.DoEvents()
                            Else
                                SelectedPics(i).LocalFilename = ""
                            End If
                        Next
                    End If
                ElseIf TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    ' Description items are reprocessed the same way, using PicImageFilename as
                    ' the source file.
                    If DescItems.GetUpperBound(0) > 0 Then
                        Dim filereader As New ProcessFiles
                        For i = 0 To DescItems.GetUpperBound(0) - 1
                            If DescItems(i).PicImageFilename IsNot Nothing Then
                                DescItems(i).LocalFilename = filereader.ProcessFileToEbay(DescItems(i).PicImageFilename)
                                My.Application.DoEvents()
                            Else
                                DescItems(i).LocalFilename = ""
                            End If
                        Next
                    End If
                End If
                ' FillTemplateInfo runs only after the pictures have been reprocessed.
                FillTemplateInfo()

            Catch ex As Exception
                ' Any exception raised while loading, reprocessing or filling shows this single
                ' message. Whatever was already loaded stays on the form.
                MsgBox("Sorry, listing cannot be loaded")
            End Try
        End If
        ' Focus returns to the HTML editor whether or not an item was loaded.
        HtmlEdit.Focus()
    End Sub
End Class
