#Region "Imports"
Imports eBay.Service.Core.Soap
Imports System.IO
Imports Microsoft.ConsultingServices.HtmlEditor
Imports Microsoft.VisualBasic

#End Region

Partial Public Class frmCreateListing
    Inherits System.Windows.Forms.Form

#Region "variables"
#End Region

#Region "controls"
#End Region

#Region "combo boxes"

    ''' <summary>
    ''' While UpdatingCategory is set, selection changes are ignored, so setting the combo from code
    ''' does not reset the category or reload conditions.
    ''' </summary>
    Private Sub cboCategory1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory1.SelectedIndexChanged

        Try
            If UpdatingCategory Then Exit Sub

            ' The "None" entry stands for no primary category and is stored as -1 below.
            If cboCategory1.Text <> "None" Then

                ' CategoryID1 still holds the previous id here, so the condition list is reloaded
                ' only when the chosen id differs from the current one.
                If CategoryID1 <> cboCategory1.SelectedItem.itemdata Then

                    loadItemConditionCombo(CType(cboCategory1.SelectedItem.itemdata, Integer))

                End If
                ' The id comes from the selected item's itemdata and the display name from its
                ' name, and both are kept in step with txtCategory.
                CategoryID1 = CType(cboCategory1.SelectedItem.itemdata, Long)
                Category1 = CType(cboCategory1.SelectedItem.name, String)
                Me.txtCategory.Text = CategoryID1.ToString
                ' Each chosen category is passed to AddToCategories, so picking from the combo
                ' records it in the same way as the table buttons do.
                AddToCategories(CategoryID1, Category1)
            Else
                ' A primary category of "None" becomes -1, and txtCategory shows "-1" so that the
                ' item specifics check below still gets a number.
                CategoryID1 = -1
                Me.txtCategory.Text = CategoryID1.ToString
            End If
            'SET NEW CATEGORY

            If CheckItemSpecifics(CType(txtCategory.Text, Long)) Then
                ' The item specifics button is shown only when CheckItemSpecifics reports
                ' specifics for the id in txtCategory. The specifics state starts over as
                ' NoneSpecified either way.
                btnItemSpecificsVisible(True, SpecificsType.NoneSpecified)
            Else
                btnItemSpecificsVisible(False, SpecificsType.NoneSpecified)
            End If

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - cboCategory1.SelectedIndexChanged", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' The second category follows the same steps as the first, except that it never reloads the
    ''' condition list. Conditions follow the primary category only.
    ''' </summary>
    Private Sub cboCategory2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory2.SelectedIndexChanged
        Try
            If UpdatingCategory Then Exit Sub

            ' "None" stores -1, and fillItem sends a secondary category only when txtCategory2
            ' holds a number above zero.
            If cboCategory2.Text <> "None" Then
                CategoryID2 = CType(cboCategory2.SelectedItem.itemdata, Long)
                Category2 = CType(cboCategory2.SelectedItem.name, String)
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
#End Region

#Region "Functions"


    ''' <summary>
    ''' Saves the form as a ListedItems row, then its SavedItems row, calculated shipping and
    ''' picture rows. A non-empty ListedItemId marks an item already listed: the fee, listing id and
    ''' UTC time are recorded, and every picture or video is also queued in UploadFiles.
    ''' </summary>
    Private Sub AddItemToDB(ByVal itemdetails As AddVerifyItem.AddItemType, Optional ByVal ListedItemId As String = "", Optional ByVal Fee As Single = 0.0)

        ' The same cDatabase object is reused for each table written here, and each write starts
        ' with UpdateInit before its fields are added.
        Dim DBWrite As New cDatabase
        ' A ListingFees row is written only for a listed item, with Fee defaulting to 0 when not
        ' passed.
        If ListedItemId <> "" Then
            DBWrite.UpdateInit()
            DBWrite.UpdateAdd("ItemId", ListedItemId)
            DBWrite.UpdateAdd("ListingFee", Fee)
            DBWrite.CreateWrite("ListingFees", "")
        End If


        ' Payment instructions count as used when the payment box holds any text.
        Dim PaymentInstructionsUsed As Boolean = (txtPayment.Text.Length > 0)
        Dim InsertRecords As Object
        Dim ReturnsPolicy As String = txtReturns.Text
        Dim PaymentInstructions As String = txtPayment.Text
        Dim col, rst, sql As String
        Dim RecordsChanged As Integer
        DBWrite.UpdateInit()

        If ListedItemId <> "" Then
            DBWrite.UpdateAdd("ListingItemId", ListedItemId)

            ' The listing time is stored as a UTC string, while SavedItems.UpdateTime below uses
            ' local time.
            DBWrite.UpdateAdd("ListingTime", Now.ToUniversalTime.ToString)
        End If

        DBWrite.UpdateAdd("userid", CurrentUserID)
        ' The TemplateItem column is true for both template layouts. FreeEdit stores false with
        ' TemplateType 0 and no template id or text.
        DBWrite.UpdateAdd("TemplateItem", (TemplateItem = cTemplates.TemplateListingType.MultipleItems Or TemplateItem = cTemplates.TemplateListingType.MultiplePics))
        If TemplateItem = cTemplates.TemplateListingType.MultipleItems Or TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
            DBWrite.UpdateAdd("TemplateId", LastTemplate.TemplateId)
            DBWrite.UpdateAdd("TemplateCategoryId", LastTemplate.TemplateCategoryId)
            DBWrite.UpdateAdd("Template", LastTemplate.TemplateString)

            ' TemplateType codes are 1 for multiple items and 2 for multiple pictures.
            If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                DBWrite.UpdateAdd("TemplateType", 1)
            ElseIf TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                DBWrite.UpdateAdd("TemplateType", 2)
            End If
        Else
            DBWrite.UpdateAdd("TemplateType", 0)
        End If
        DBWrite.UpdateAdd("VideoHTML", FLVFilename)

        ' Multiple-items listings take the description from txtAuctionDescription. All other
        ' layouts use txtAuctionDesc.
        If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
            DBWrite.UpdateAdd("AuctionDescription", txtAuctionDescription.Text)
        Else
            DBWrite.UpdateAdd("AuctionDescription", txtAuctionDesc.Text)
        End If
        DBWrite.UpdateAdd("AdditionalInformation", txtAdditionalInformation.Text)

        DBWrite.UpdateAdd("MainCategoryID", CType(itemdetails.PrimaryCategory, Long))
        ' A secondary category is written only when it is set and converts to a number above -1,
        ' so "None" (-1) leaves the column out.
        If CType(itemdetails.SecondaryCategory, Double) > -1 And itemdetails.SecondaryCategory IsNot Nothing Then
            DBWrite.UpdateAdd("SecondaryCategoryID", CType(itemdetails.SecondaryCategory, Long))
        End If
        DBWrite.UpdateAdd("ListingType", itemdetails.ListingType.ToString)
        DBWrite.UpdateAdd("StoreCatId1", itemdetails.StoreCat1)
        DBWrite.UpdateAdd("StoreCatId2", itemdetails.StoreCat2)
        ' Free-text fields go through removebadchars before storage. Prices, flags and ids are
        ' stored as given.
        DBWrite.UpdateAdd("Location", removebadchars(itemdetails.Location))
        DBWrite.UpdateAdd("ItemTitle", removebadchars(itemdetails.Title))
        DBWrite.UpdateAdd("SubTitle", removebadchars(itemdetails.SubTitle))
        DBWrite.UpdateAdd("ItemDescription", removebadchars(itemdetails.Description))

        DBWrite.UpdateAdd("reservePrice", itemdetails.ReservePrice)
        DBWrite.UpdateAdd("BuyItNowPrice", itemdetails.BuyItNowPrice)
        DBWrite.UpdateAdd("StartingPrice", itemdetails.StartPrice)
        DBWrite.UpdateAdd("ImmediatePayment", itemdetails.BuyNowImmediate)
        DBWrite.UpdateAdd("EnableBestOffer", itemdetails.BestOfferEnabled)
        ' The charity columns are written as fixed values, and the charity controls are not read
        ' here.
        DBWrite.UpdateAdd("DonateToCharity", False)
        DBWrite.UpdateAdd("DonateToCharityName", "")
        DBWrite.UpdateAdd("DonateCharityPercentage", 0)

        ' The duration code type is converted with ConvertDurationTypeToExternal and stored as an
        ' integer.
        DBWrite.UpdateAdd("Duration", CInt(ListItem.ConvertDurationTypeToExternal(itemdetails.ListingDuration)))
        DBWrite.UpdateAdd("PrivateListing", itemdetails.privateListing)
        DBWrite.UpdateAdd("Quantity", itemdetails.Quantity)
        ' Only the first picture in PictureList is saved, as the gallery filename. With no list,
        ' an empty string is stored.
        If itemdetails.PictureList IsNot Nothing Then
            DBWrite.UpdateAdd("GalleryPictureFilename", itemdetails.PictureList(0).ToString)
        Else
            DBWrite.UpdateAdd("GalleryPictureFilename", "")
        End If
        ' Photo enhancements are stored only when a picture display option other than "None" is
        ' chosen.
        If cboPicDisplay.Text <> "None" Then
            DBWrite.UpdateAdd("Enhancements", itemdetails.PhotoEnhancements.ToString)
        Else
            DBWrite.UpdateAdd("Enhancements", "")
        End If
        DBWrite.UpdateAdd("GalleryOption", itemdetails.GalleryOption)
        DBWrite.UpdateAdd("GalleryFeatured", itemdetails.GalleryFeatured)

        Dim EnhancementPos As Integer
        ' IndexOf returns -1 when the enhancement is absent, and the column is then left out of
        ' this write instead of being set to false.
        EnhancementPos = itemdetails.ListingEnhancements.IndexOf(ListingEnhancementsCodeType.HomePageFeatured)
        If EnhancementPos > -1 Then
            DBWrite.UpdateAdd("HomePageFeatured", True)
        End If
        EnhancementPos = itemdetails.ListingEnhancements.IndexOf(ListingEnhancementsCodeType.Featured)
        If EnhancementPos > -1 Then
            DBWrite.UpdateAdd("FeaturedPlus", True)
        End If
        DBWrite.UpdateAdd("SuperSizePictures", False)
        DBWrite.UpdateAdd("PictureShow", False)
        DBWrite.UpdateAdd("PicturePack", False)

        DBWrite.UpdateAdd("Bold", ChkBoldTitle.Checked)
        DBWrite.UpdateAdd("Highlight", ChkHighLight.Checked)

        DBWrite.UpdateAdd("FeaturedCategoryAuction", chkFeaturedCategoryAuction.Checked)
        DBWrite.UpdateAdd("CounterType", "")

        ' All shipping values are read from the shipping control once, and every domestic and
        ' international field below comes from this snapshot.
        Dim SD As ctlShipping.ShippingDetailsType = CtlShipping1.ReadAllValues()
        DBWrite.UpdateAdd("Weight", SD.Weight)
        DBWrite.UpdateAdd("ShippingService1", SD.ShippingService1)
        DBWrite.UpdateAdd("PostageCost1", SD.ShippingServiceCost1)
        DBWrite.UpdateAdd("ShippingService2", SD.ShippingService2)
        DBWrite.UpdateAdd("PostageCost2", SD.ShippingServiceCost2)
        DBWrite.UpdateAdd("ShippingService3", SD.ShippingService3)
        DBWrite.UpdateAdd("PostageCost3", SD.ShippingServiceCost3)

        DBWrite.UpdateAdd("InsuranceOption", SD.InsuranceOptions.ToString)
        DBWrite.UpdateAdd("InsuranceFee", SD.ShippingInsuranceCost1)

        DBWrite.UpdateAdd("IntShippingService1", SD.IntShippingService1)
        DBWrite.UpdateAdd("IntShippingCost1", SD.IntShippingServiceCost1)
        DBWrite.UpdateAdd("IntShippingService2", SD.IntShippingService2)
        DBWrite.UpdateAdd("IntShippingCost2", SD.IntShippingServiceCost2)
        DBWrite.UpdateAdd("IntShippingService3", SD.IntShippingService3)
        DBWrite.UpdateAdd("IntShippingCost3", SD.IntShippingServiceCost3)
        DBWrite.UpdateAdd("IntInsuranceOption", SD.IntInsuranceOptions.ToString)
        DBWrite.UpdateAdd("IntInsuranceFee", SD.IntShippingInsuranceCost1)


        DBWrite.UpdateAdd("PostageDiscountOffered", False)

        DBWrite.UpdateAdd("ReturnsAccepted", False)

        DBWrite.UpdateAdd("ReturnsPolicy", removebadchars(ReturnsPolicy))
        DBWrite.UpdateAdd("PaymentInstructions", removebadchars(PaymentInstructions))
        DBWrite.UpdateAdd("InsuranceTotal", 0)
        ' Ship-to locations are stored as one string. fillItem sends them as a collection.
        DBWrite.UpdateAdd("ShipToLocations", CtlShipToLocations.ReturnValuesAsString)
        DBWrite.UpdateAdd("ShipCalculator", CtlShipping1.GetShippingTypesUsed().Calculated)

        DBWrite.UpdateAdd("Paypal", chkPaypal.Checked)
        DBWrite.UpdateAdd("PostalOrder_BankersDraft", chkPostalorder.Checked)
        DBWrite.UpdateAdd("PersonalCheque", chkPersonalCheque.Checked)
        DBWrite.UpdateAdd("OtherSeeDescription", chkOther.Checked)
        DBWrite.UpdateAdd("CreditCards", chkCreditCards.Checked)
        DBWrite.UpdateAdd("Paypalemailaddress", txtPaypalemail.Text)
        DBWrite.UpdateAdd("Escrow", chkEscrow.Checked)
        DBWrite.UpdateAdd("PaymentInstructionsUsed", PaymentInstructionsUsed)
        DBWrite.UpdateAdd("txtSKU", txtSKU.Text)
        ' SavedInfo joins title, subtitle, start price, listing type, primary category and
        ' description with no separators. For example "Lamp", "", "5", "Chinese", "123", "Red"
        ' gives "Lamp5Chinese123Red". It is saved as the listing name and, with the SKU, used to
        ' find an existing saved item.
        Dim SavedInfo As String
        SavedInfo = ""
        SavedInfo = SavedInfo & TxtTitle.Text
        SavedInfo = SavedInfo & TxtSubtitle.Text
        SavedInfo = SavedInfo & TxtStartPrice.Text
        SavedInfo = SavedInfo & itemdetails.ListingType.ToString
        SavedInfo = SavedInfo & itemdetails.PrimaryCategory.ToString
        SavedInfo = SavedInfo & txtAuctionDesc.Text
        DBWrite.UpdateAdd("txtSavedListingName", SavedInfo)

        Dim ID As Long = 0

        ' An ID above zero is taken to mean a matching saved listing already exists.
        ID = cSavedItems.getSavedItemId(txtSKU.Text, SavedInfo)

        ' Without a SKU the match is by SavedInfo. With a SKU the SKU match decides. In both cases
        ' answering No sets ID to 0, so a new row is created instead of overwriting.
        If txtSKU.Text.Length = 0 And SavedInfo.Length > 0 And ID > 0 Then
            'saved info exists ask about overwrite

            Dim dias As DialogResult = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "Listing already exists")
            If dias = Windows.Forms.DialogResult.No Then
                ID = 0
            End If
        ElseIf txtSKU.Text.Length > 0 And ID > 0 Then
            'SKU already exists
            Dim dias As DialogResult = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "SKU already exists")
            If dias = Windows.Forms.DialogResult.No Then
                ID = 0
            End If
        End If

        Dim SavedShipping As ctlShipping.CalcShippingType
        ' For an overwrite, the shipping calculator, attribute and template item rows of the old
        ' saved item are deleted first. They are written again below, so without this they would
        ' be duplicated.
        If ID > 0 Then


            cnn.Execute("Delete * from ShippingCalculator where SavedItemId=" & ID, RecordsChanged)
            cnn.Execute("Delete * from ListedAttSet where SavedItemId=" & ID, RecordsChanged)
            cnn.Execute("Delete * from TemplateItems where SavedItemId=" & ID, RecordsChanged)

            'UPDATE!
            RecordsChanged = (DBWrite.UpdateOrCreateWrite("ListedItems", "savedItemId=" & ID)).RecordsAffected
        Else
            'CREATE!
            RecordsChanged = (DBWrite.CreateWrite("ListedItems", "")).RecordsAffected
        End If

        ' The id is looked up again after the write, so a newly created ListedItems row supplies
        ' the id that links the SavedItems, ShippingCalculator, TemplateItems and UploadFiles
        ' rows.
        ID = cSavedItems.getSavedItemId(txtSKU.Text, SavedInfo)
        DBWrite.UpdateInit()
        DBWrite.UpdateAdd("SavedId", ID)
        DBWrite.UpdateAdd("UpdateTime", Now)
        ' SavedItems is keyed by savedid, so an existing row gets a new UpdateTime instead of a
        ' second row.
        RecordsChanged = (DBWrite.UpdateOrCreateWrite("SavedItems", "savedid=" & ID)).RecordsAffected

        ' Package details are stored only when calculated shipping is in use, and SavedShipping is
        ' filled only on this path.
        If CtlShipping1.GetShippingTypesUsed.Calculated Then
            SavedShipping = CtlShipping1.GetCalcShippingOptions

            DBWrite.UpdateInit()

            DBWrite.UpdateAdd("SavedItemId", ID)
            DBWrite.UpdateAdd("PostalCode", SavedShipping.OriginatingPostalCode)
            DBWrite.UpdateAdd("PackageDepth", SavedShipping.PackageDepth)
            DBWrite.UpdateAdd("PackageLength", SavedShipping.PackageLength)
            DBWrite.UpdateAdd("PackageWidth", SavedShipping.PackageWidth)
            DBWrite.UpdateAdd("PackageHandlingCosts", SavedShipping.PackagingHandlingCosts)
            DBWrite.UpdateAdd("ShippingIrregular", SavedShipping.ShippingIrregular)
            DBWrite.UpdateAdd("ShippingPackage", SavedShipping.ShippingPackage)
            DBWrite.UpdateAdd("WeightMajor", SavedShipping.WeightMajor)
            DBWrite.UpdateAdd("WeightMinor", SavedShipping.WeightMinor)

            DBWrite.UpdateOrCreateWrite("ShippingCalculator", "SavedItemId=" & ID.ToString)
        End If


        'ADD PICTURES


        If TemplateItem = cTemplates.TemplateListingType.FreeEdit Then
            'no template pictures for free edit listings
        ElseIf TemplateItem = cTemplates.TemplateListingType.MultipleItems Then


            Dim ii As Integer

            For ii = 0 To UBound(DescItems) - 1
                ' Each picture row is built as an SQL INSERT by joining column and value lists.
                ' Text values pass through removebadchars, while the remote name has single quotes
                ' doubled, so "o'b.jpg" is written as 'o''b.jpg'.
                col = "INSERT into TemplateItems ("
                rst = ") VALUES ("
                col = col & "[SavedItemId],"
                rst = rst & ID.ToString & ","
                col = col & "[IsGalleryItem],"

                ' Each description item carries its own gallery flag, unlike the multiple-pictures
                ' branch, where only slot 0 is marked.
                If DescItems(ii).GalleryImage Then
                    rst = rst & "true,"
                Else
                    rst = rst & "false,"
                End If

                col = col & "[ItemTitle],"
                rst = rst & "'" & removebadchars(DescItems(ii).Title) & "',"

                col = col & "[ItemDescription],"
                rst = rst & "'" & removebadchars(DescItems(ii).Description) & "',"

                col = col & "[LocalItemPicture],"
                rst = rst & "'" & removebadchars(DescItems(ii).PicImageFilename) & "',"


                col = col & "[ItemType],"
                rst = rst & "0,"

                ' Rows for an item already listed start as not sent to the server and are also
                ' queued in UploadFiles below. Rows for an unlisted item are stored as already
                ' sent.
                If ListedItemId <> "" Then
                    col = col & "[SentToServer],"
                    rst = rst & "false,"
                Else
                    col = col & "[SentToServer],"
                    rst = rst & "true,"
                End If

                col = col & "[Rotate],"
                ' Rotation is written unquoted here. The multiple-pictures branch writes it as a
                ' quoted string.
                rst = rst & "" & DescItems(ii).ImageRotated.ToString & ","

                col = col & "[RemoteItemPicture]"
                rst = rst & "'" & Replace(DescItems(ii).UploadedFilename, "'", "''") & "')"

                sql = col & rst
                cnn.Execute(sql, InsertRecords)

                ' The UploadFiles row repeats the picture details with ItemType 0 and Scaling 0
                ' for the upload queue.
                If ListedItemId <> "" Then

                    DBWrite.UpdateInit()
                    DBWrite.UpdateAdd("UserId", CurrentUserID)
                    DBWrite.UpdateAdd("SavedItemId", ID)
                    DBWrite.UpdateAdd("ItemType", 0)  'picture=0
                    DBWrite.UpdateAdd("Rotate", DescItems(ii).ImageRotated)
                    DBWrite.UpdateAdd("Scaling", 0)
                    DBWrite.UpdateAdd("SentToServer", False)
                    DBWrite.UpdateAdd("LocalItemPicture", DescItems(ii).PicImageFilename)
                    DBWrite.UpdateAdd("RemoteItemPicture", DescItems(ii).UploadedFilename)
                    DBWrite.CreateWrite("UploadFiles", "") 'use update file table
                End If

            Next

        Else
            Dim i As Integer
            ' Slots with no remote filename are skipped. The gallery flag depends on the slot
            ' number, so if slot 0 is skipped, no row is marked as gallery.
            For i = 0 To numPicsInListing - 1
                If SelectedPics(i).RemoteFilename = "" Then Continue For
                col = "INSERT into TemplateItems ("
                rst = ") VALUES ("
                col = col & "[SavedItemId],"
                rst = rst & ID.ToString & ","

                col = col & "[IsGalleryItem],"

                If i = 0 Then
                    rst = rst & "true,"
                Else
                    rst = rst & "false,"
                End If

                col = col & "[ItemTitle],"
                rst = rst & "'',"

                col = col & "[ItemDescription],"
                ' Every picture row stores the whole multiple-pictures HTML body as its
                ' description, and the title is left empty.
                rst = rst & "'" & removebadchars(HtmlEditMP.InnerHtml) & "',"

                col = col & "[LocalItemPicture],"
                rst = rst & "'" & removebadchars(SelectedPics(i).Filename) & "',"
                col = col & "[Rotate],"
                rst = rst & "'" & SelectedPics(i).Rotate & "',"

                col = col & "[ItemType],"
                rst = rst & "0,"

                If ListedItemId <> "" Then
                    col = col & "[SentToServer],"
                    rst = rst & "false,"
                Else
                    col = col & "[SentToServer],"
                    rst = rst & "true,"
                End If

                col = col & "[RemoteItemPicture]"
                rst = rst & "'" & Replace(SelectedPics(i).RemoteFilename, "'", "''") & "')"

                sql = col & rst


                cnn.Execute(sql, InsertRecords)
                If ListedItemId <> "" Then

                    DBWrite.UpdateInit()
                    DBWrite.UpdateAdd("UserId", CurrentUserID)
                    DBWrite.UpdateAdd("SavedItemId", ID)
                    DBWrite.UpdateAdd("ItemType", 0)  'picture=0
                    DBWrite.UpdateAdd("Rotate", SelectedPics(i).Rotate)
                    DBWrite.UpdateAdd("Scaling", 0)
                    DBWrite.UpdateAdd("SentToServer", False)
                    DBWrite.UpdateAdd("LocalItemPicture", SelectedPics(i).Filename)
                    DBWrite.UpdateAdd("RemoteItemPicture", SelectedPics(i).RemoteFilename)
                    DBWrite.CreateWrite("UploadFiles", "") 'use update file table
                End If
            Next
        End If
        ' The video is recorded only when a video file exists and the item has been listed. It
        ' gets an UploadFiles row and a TemplateItems row, both with ItemType 1.
        If FLVFilename <> "" And ListedItemId <> "" Then


            'save the video id here

            DBWrite.UpdateInit()
            DBWrite.UpdateAdd("UserId", CurrentUserID)
            DBWrite.UpdateAdd("SavedItemId", ID)
            DBWrite.UpdateAdd("ItemType", 1)  'picture=0, movie=1
            DBWrite.UpdateAdd("Rotate", 0)
            DBWrite.UpdateAdd("Scaling", 0)
            DBWrite.UpdateAdd("SentToServer", False)
            DBWrite.UpdateAdd("LocalItemPicture", FLVFilename)
            DBWrite.UpdateAdd("RemoteItemPicture", UploadedVideoFilename)
            DBWrite.CreateWrite("UploadFiles", "") 'use update file table

            DBWrite.UpdateInit()
            DBWrite.UpdateAdd("SavedItemId", ID)
            DBWrite.UpdateAdd("LocalItemPicture", FLVFilename)
            DBWrite.UpdateAdd("RemoteItemPicture", UploadedVideoFilename)
            DBWrite.UpdateAdd("SentToServer", False)
            DBWrite.UpdateAdd("ItemType", 1)
            DBWrite.CreateWrite("TemplateItems", "")

        End If

    End Sub

#End Region


    Private Sub Panel13_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel13.Paint

    End Sub

    ''' <summary>
    ''' Each payment checkbox click runs PerformChecks.
    ''' </summary>
    Private Sub chkPaypal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPaypal.Click
        PerformChecks()
    End Sub
    Private Sub chkPersonalCheque_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPersonalCheque.Click
        PerformChecks()
    End Sub

    Private Sub chkPostalorder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPostalorder.Click
        PerformChecks()
    End Sub

    Private Sub chkOther_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOther.Click
        PerformChecks()
    End Sub

    Private Sub chkEscrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEscrow.Click
        PerformChecks()
    End Sub

    Private Sub chkCreditCards_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCreditCards.Click
        PerformChecks()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' ReDim without Preserve replaces the array with 24 empty slots (0 to 23), so closing
        ' discards the picture selection.
        ReDim SelectedPics(23)
        Me.Close()

    End Sub
    Private Sub lblTemplateItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SelectTemplateItem(cTemplates.TemplateListingType.MultipleItems)
    End Sub
    ''' <summary>
    ''' TemplateItem is set before the tab changes. The tab control's SelectedIndexChanged handler
    ''' then sets it again from the tab it shows.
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
        SelectTemplateItem(cTemplates.TemplateListingType.FreeEdit)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim testform As New frmEditHTML
        testform.ShowDialog()
        testform.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the free-edit editor's HTML into txtDescription.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        txtDescription.Text = HtmlEdit.InnerHtml
    End Sub

    Private Sub btnLoadPreviousItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadPreviousItem.Click

        ' Store categories and PreviousItemID are reset before the dialog opens. PreviousItemID
        ' stays 0 unless it is set while the dialog is open, and then nothing is loaded.
        StoreCatId1 = -1
        StoreCatId2 = -1

        PreviousItemID = 0

        Dim g As New frmLoadPreviousItem
        g.context = Context
        g.ShowDialog()
        g.Dispose()


        ' SavedItemId takes the chosen id even when it is 0.
        SavedItemId = CType(PreviousItemID, Integer)
        If PreviousItemID > 0 Then

            Dim PicDetails(0) As Object


            CtlShipping1.Initialize()

            txtDescription.Text = "" 'kill on load to ensure that it won't effect other listings

            Try

                ' LoadPreviousItem fills the form for the chosen id, and the picture processing
                ' below works on what it leaves in DescItems.
                LoadPreviousItem(PreviousItemID)

                If TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    If PicDetails.GetUpperBound(0) > 0 Then
                        Dim Process As New ProcessFiles
                        Dim i As Integer
                        For i = 0 To PicDetails.GetUpperBound(0) - 1
                            If PicDetails(i).Filename IsNot Nothing Then

                                PicDetails(i).LocalFilename = Process.ProcessFileToEbay(PicDetails(i).Filename)

                                My.Application.DoEvents()
                            Else
                                PicDetails(i).LocalFilename = ""

                            End If

                        Next
                    End If
                ElseIf TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    If DescItems.GetUpperBound(0) > 0 Then
                        Dim Process As New ProcessFiles
                        Dim i As Integer
                        ' Each description picture is run through ProcessFileToEbay, and the
                        ' returned name is stored as LocalFilename. DoEvents lets the form repaint
                        ' between files. A missing filename gives an empty LocalFilename.
                        For i = 0 To DescItems.GetUpperBound(0) - 1
                            If DescItems(i).PicImageFilename IsNot Nothing Then

                                DescItems(i).LocalFilename = Process.ProcessFileToEbay(DescItems(i).PicImageFilename)

                                My.Application.DoEvents()
                            Else
                                DescItems(i).LocalFilename = ""

                            End If

                        Next
                    End If
                End If

                ' Template titles are refreshed from the loaded fields. With an empty title this
                ' shows the title prompt instead.
                FillTemplateInfo()

            Catch ex As Exception

                ' Any failure while loading or processing shows this one message, and fields
                ' already filled are not reset.
                MsgBox("Sorry, listing cannot be loaded")

            End Try


        End If
        ' Focus goes to the free-edit editor whether or not an item was loaded.
        HtmlEdit.Focus()

    End Sub
End Class
