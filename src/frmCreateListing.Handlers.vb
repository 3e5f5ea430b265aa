' Handles events on the listing-creation form and builds the listing item that is sent to the
' service. The category buttons copy the focused row of the category table into the primary or
' secondary category fields. The picture dialog and the HTML entry panels feed the thumbnail strip
' and the description editors. The selected tab sets TemplateItem, and FillTemplateInfo reads it
' to copy the form's text into TemplateItemTitles before the template chooser or the preview runs.
' fillItem reads the controls, SelectedPics, LastTemplate and the shipping control into a new
' cAddItem, whose addItem.Item is the SDK item used for preview.
Option Explicit On

Imports System.Drawing.Imaging
Imports XPTable.Models
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap
Imports eBay.Service.Util
Imports eBay.Service.Call
Imports ADODB

Partial Public Class frmCreateListing
    Inherits System.Windows.Forms.Form

    Private Enum SpecificsType
        NoneSpecified = 0
        ReloadedNotChecked = 1
        Specified = 2
    End Enum

    Private Sub XPTableCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTableCat.Click
    End Sub

    ''' <summary>
    ''' Copies the focused category row into the primary category: column 0 holds the numeric ID and
    ''' column 1 the name. It also records the row as the previously listed category, then lets
    ''' AddToCategories and RedoCategories update the category list.
    ''' </summary>
    Private Sub btnAddCat1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCat1.Click
        Dim RowNum As Integer
        RowNum = XPTableCat.FocusedCell.Row
        If XPTableCat.RowCount = 0 Then
            Exit Sub
        End If
        ' A negative row index means no cell has focus, so nothing is copied.
        If RowNum < 0 Then
            Exit Sub
        End If

        ' The cell text is converted implicitly to Long, so a non-numeric ID cell raises a
        ' conversion error here.
        Dim CatId As Long = TableModel2(RowNum, 0).Text
        Dim CategoryName As String = TableModel2(RowNum, 1).Text
        cboCategory1.Text = CategoryName
        CategoryID1 = CatId
        PreviousListedCategory = CatId
        PreviousListedCategoryString = CategoryName
        Category1 = CategoryName
        ' fillItem reads PrimaryCategory.CategoryID from this text box, so the box must hold the
        ' ID and not the name.
        txtCategory.Text = CategoryID1.ToString
        ' Item conditions depend on the primary category, so the condition combo is reloaded here.
        ' The secondary-category button does not do this.
        loadItemConditionCombo(CatId)
        AddToCategories(CategoryID1, Category1)
        RedoCategories()
    End Sub

    ''' <summary>
    ''' Same row handling as the primary button, but it only sets the secondary category fields. It
    ''' leaves the previous-listed values and the conditions untouched.
    ''' </summary>
    Private Sub btnAddCat2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCat2.Click
        Dim RowNum As Integer
        RowNum = XPTableCat.FocusedCell.Row
        If XPTableCat.RowCount = 0 Then
            Exit Sub
        End If
        If RowNum < 0 Then
            Exit Sub
        End If
        Dim CatId As Long = TableModel2(RowNum, 0).Text
        Dim CategoryName As String = TableModel2(RowNum, 1).Text
        cboCategory2.Text = CategoryName
        CategoryID2 = CatId
        Category2 = CategoryName
        ' fillItem adds a secondary category only when this text is non-empty and greater than
        ' zero.
        txtCategory2.Text = CategoryID2.ToString
        AddToCategories(CategoryID2, Category2)
        RedoCategories()
    End Sub

    ''' <summary>
    ''' Rescaling runs only when the form is not in auto-scroll mode, which the load handler turns
    ''' on for small screens. After the form is rescaled, both panel resizers are re-initialised
    ''' with zero offsets.
    ''' </summary>
    Private Sub FrmAddTemplateItem_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If UseAutoScroll = False Then
            frmResizer.FormResized(Me)
            temp1Resizer.InitResizer(pnlTemplateItem, 0, 0)
            temp2Resizer.InitResizer(pnlMultiPics, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the thumbnail strip from the first numPicsInListing entries of SelectedPics and
    ''' skips entries whose Filename is empty. Each thumbnail is a bordered 94 by 80 PictureBox with
    ''' the image centred.
    ''' </summary>
    Private Sub RedoMP()
        Dim NewPic As PictureBox
        Dim I As Integer

        ' Clearing first stops thumbnails from piling up over repeated calls.
        ' btnChooseTemplate_Click uses the resulting control count to decide whether any picture
        ' is chosen.
        FlowPanel.Controls.Clear()

        For I = 0 To numPicsInListing - 1
            If SelectedPics(I).Filename = "" Then
                ' Nothing
            Else
                NewPic = New PictureBox
                NewPic.Image = SelectedPics(I).PicImage
                NewPic.Size = New System.Drawing.Size(94, 80)
                NewPic.SizeMode = PictureBoxSizeMode.CenterImage
                NewPic.BorderStyle = BorderStyle.FixedSingle
                FlowPanel.Controls.Add(NewPic)
            End If
        Next
        ' When a gallery image exists, both picture boxes show it and carry the first picture's
        ' local filename in their Tag.
        If Not GalleryImage Is Nothing Then
            picItemPicture.Image = GalleryImage
            picGalleryPicture.Tag = SelectedPics(0).LocalFilename
            picGalleryPicture.Image = GalleryImage
            picItemPicture.Tag = SelectedPics(0).LocalFilename
        End If
        ' The rotation state returns to 0 after every rebuild.
        TemplateImageRotated = 0
    End Sub

    ''' <summary>
    ''' Opens the picture selector in multi-select mode with GalleryPic set. After the modal dialog
    ''' closes, the thumbnails are rebuilt from SelectedPics and GalleryImage.
    ''' </summary>
    Private Sub btnChoosePictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoosePictures.Click
        Dim frmPhoto As frmSelectPictures24

        frmPhoto = New frmSelectPictures24
        frmPhoto.OneSelect = False

        GalleryPic = True
        frmPhoto.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
        ' explicitly here.
        frmPhoto.Dispose()

        RedoMP()

        GiveBackFocus()
    End Sub

    Private Sub lblMultiPics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SelectTemplateItem(cTemplates.TemplateListingType.MultiplePics)
    End Sub

    ''' <summary>
    ''' Validates in order that at least one thumbnail exists, a description is entered and the
    ''' editor has text. It then copies the form into TemplateItemTitles and opens the template
    ''' chooser with those titles.
    ''' </summary>
    Private Sub btnChooseTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseTemplate.Click
        If FlowPanel.Controls.Count = 0 Then
            MsgBox2.MsgBoxA("Please Select a Picture")
            Exit Sub
        End If
        If txtAuctionDesc.Text = "" Then
            MsgBox2.MsgBoxA("Please enter an Auction Description")
            txtAuctionDesc.Focus()
            Exit Sub
        End If
        If HtmlEditMP.InnerHtml = "" Then
            MsgBox2.MsgBoxA("Please enter some Text")
            HtmlEditMP.Focus()
            Exit Sub
        End If

        FillTemplateInfo()
        ' FillTemplateInfo only warns and returns when the title is empty, so this check keeps the
        ' chooser from opening in that case.
        If TxtTitle.Text = "" Then Exit Sub

        Dim frmTC As frmTemplateChooser
        frmTC = New frmTemplateChooser

        Dim curTemplate As TemplateType

        ' LastTemplate is saved here. If the chooser ends with anything but OK it is restored, so
        ' only an OK choice keeps a change, and fillItem later reads its TemplateId.
        curTemplate = LastTemplate


        frmTC.TemplateItemTitles = TemplateItemTitles
        frmTC.ShowDialog()
        If frmTC.DialogResult <> DialogResult.OK Then
            LastTemplate = curTemplate
        End If
        frmTC.Dispose()
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Shows the raw-HTML box and its OK and Cancel buttons together. The Insert button always
    ''' takes the opposite visibility.
    ''' </summary>
    Private Sub ShowHideHTML(ByVal vis As Boolean)
        txtHTMLInsert.Visible = vis
        btnInsertOK.Visible = vis
        btnInsertCancel.Visible = vis
        btnInsertHTML.Visible = Not vis
    End Sub

    Private Sub btnInsertHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertHTML.Click
        txtHTMLInsert.Text = ""
        ShowHideHTML(True)
    End Sub

    Private Sub btnInsertCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertCancel.Click
        ShowHideHTML(False)
    End Sub

    Private Sub btnInsertOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertOK.Click
        ' The typed HTML replaces the whole editor content rather than being inserted at the
        ' caret.
        HtmlEditMP.InnerHtml = txtHTMLInsert.Text
        ShowHideHTML(False)
    End Sub

    ''' <summary>
    ''' Keeps the two gallery options exclusive from this box: checking Featured clears plain
    ''' Gallery, and unchecking Featured turns plain Gallery back on.
    ''' </summary>
    Private Sub chkGalleryFeatured_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGalleryFeatured.CheckedChanged
        If chkGalleryFeatured.Checked Then
            chkGallery.Checked = False
        Else
            chkGallery.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Free-edit version of ShowHideHTML, using the description box and its buttons.
    ''' </summary>
    Private Sub ShowHideHTMLFree(ByVal vis As Boolean)
        txtDescription.Visible = vis
        btnAddDescription.Visible = vis
        btnCancelDescription.Visible = vis
        btnInsertHTMLFree.Visible = Not vis
    End Sub

    Private Sub btnInsertHTMLFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertHTMLFree.Click
        txtDescription.Text = ""
        ShowHideHTMLFree(True)
    End Sub

    Private Sub btnAddDescription_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDescription.Click
        ' Also replaces the whole free-edit editor content with the typed text.
        HtmlEdit.InnerHtml = txtDescription.Text
        ShowHideHTMLFree(False)
    End Sub

    Private Sub btnCancelDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDescription.Click
        ShowHideHTMLFree(False)
    End Sub

    ''' <summary>
    ''' Builds the item in non-live mode and has the service verify it behind a progress window. On
    ''' success it shows the fees and the item in the preview form; otherwise it shows the returned
    ''' error text.
    ''' </summary>
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Dim frmPrev As frmListingPreview
        Dim qMsg As frmProgress
        Dim ItemIn As cAddItem
        Dim ItemOut As cAddItem.AddItemOut

        ' Copies the current text into TemplateItemTitles before the integrity check and before
        ' the item is built.
        FillTemplateInfo()

        If Not VerifyListingIntegrity() Then Exit Sub

        qMsg = New frmProgress

        ItemIn = New cAddItem

        'Fill ItemIn
        ItemIn.Context = Context
        ' Called with Live False and Prep True. The cAddItem returned by fillItem replaces the one
        ' created above, and that returned object is the one previewed.
        ItemIn = fillItem(False, True)
        qMsg.MainText = "Communicating with eBay" & vbLf & vbLf & "Verify Listing"
        qMsg.TitleText = "Verify Listing"
        qMsg.TopMost = True
        ' The progress form stays up until previewItemAS returns and CloseProgress is called.
        ShowThreadForm(qMsg)

        ItemOut = ItemIn.previewItemAS
        qMsg.CloseProgress()

        ' An empty ErrorString is the only success test. The fee collection and the built item
        ' then go to the preview form.
        If ItemOut.ErrorString = "" Then
            'fill in form
            frmPrev = New frmListingPreview
            frmPrev.p_GalleryItem = picGalleryPicture.Image
            frmPrev.p_Fee = ItemOut.FeeCollection
            frmPrev.p_Itemd = ItemIn.addItem.Item
            frmPrev.ShowDialog()
            frmPrev.Dispose()
        Else
            MsgBox2.MsgBoxA(ItemOut.ErrorString)
        End If

        GiveBackFocus()
    End Sub

    ''' <summary>
    ''' Copies the form's text into TemplateItemTitles according to TemplateItem. Multi-picture mode
    ''' uses txtAuctionDesc and stores the editor HTML as MainText. Multi-item mode uses
    ''' txtAuctionDescription and sets no MainText, and FreeEdit copies nothing. When the title is
    ''' empty it warns, focuses the title box and copies nothing, which is why callers check
    ''' TxtTitle again.
    ''' </summary>
    Private Sub FillTemplateInfo()
        If TxtTitle.Text = "" Then
            MsgBox2.MsgBoxA("Please select an Auction Title")
            TxtTitle.Focus()
            Exit Sub
        End If
        If TemplateItem = cTemplates.TemplateListingType.MultiplePics Then

            TemplateItemTitles.AuctionDescription = txtAuctionDesc.Text
            TemplateItemTitles.AuctionTitle = TxtTitle.Text
            TemplateItemTitles.AdditionalInformation = txtAdditionalInformation.Text
            TemplateItemTitles.PaymentDetails = txtPayment.Text
            TemplateItemTitles.ReturnsPolicy = txtReturns.Text
            TemplateItemTitles.ListingType = TemplateItem
            TemplateItemTitles.MainText = HtmlEditMP.InnerHtml

        ElseIf TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
            TemplateItemTitles.AuctionDescription = txtAuctionDescription.Text
            TemplateItemTitles.AuctionTitle = TxtTitle.Text
            TemplateItemTitles.AdditionalInformation = txtAdditionalInformation.Text
            TemplateItemTitles.PaymentDetails = txtPayment.Text
            TemplateItemTitles.ReturnsPolicy = txtReturns.Text
            TemplateItemTitles.ListingType = TemplateItem
        End If

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub CtlShipping1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Maps the selected tab to TemplateItem. Any other tab leaves TemplateItem unchanged.
    ''' </summary>
    Private Sub tabCtlListingType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabCtlListingType.SelectedIndexChanged
        If tabCtlListingType.SelectedTab Is tabFreeEdit Then
            TemplateItem = cTemplates.TemplateListingType.FreeEdit
        ElseIf tabCtlListingType.SelectedTab Is tabMultiItems Then
            TemplateItem = cTemplates.TemplateListingType.MultipleItems
        ElseIf tabCtlListingType.SelectedTab Is tabMultiPics Then
            TemplateItem = cTemplates.TemplateListingType.MultiplePics
        End If
    End Sub

    Private Sub FrmAddTemplateItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A screen narrower than 1024 or shorter than 769 pixels switches the form to scrolling at
        ' 1024 wide and full working-area height. UseAutoScroll is set so that the resize handler
        ' stops rescaling.
        If Screen.PrimaryScreen.Bounds.Width < 1024 Or Screen.PrimaryScreen.Bounds.Height < 769 Then
            UseAutoScroll = True
            Me.AutoScroll = True
            Me.Width = 1024
            Me.Height = Screen.GetWorkingArea(Me).Height
            Me.WindowState = FormWindowState.Normal
        End If
        ' After both removals only the multi-picture tab remains, matching the MultiplePics mode
        ' set below.
        tabCtlListingType.TabPages.Remove(tabFreeEdit)

        tabCtlListingType.TabPages.Remove(tabMultiItems)
        ' All three labels show the currency string for the site's currency code.
        lblCurrencyString0.Text = mSiteInfo.CurrencyString(mSiteInfo.CurrencyCode)
        lblCurrencyString1.Text = mSiteInfo.CurrencyString(mSiteInfo.CurrencyCode)
        lblCurrencyString2.Text = mSiteInfo.CurrencyString(mSiteInfo.CurrencyCode)
        ' The tab control's starting bounds are stored before the shared load routine
        ' FrmAddItem_Load runs.
        PanelListingX = tabCtlListingType.Left
        PanelListingY = tabCtlListingType.Top
        PanelListingWidth = tabCtlListingType.Width
        PanelListingHeight = tabCtlListingType.Height
        TemplateItem = cTemplates.TemplateListingType.MultiplePics
        FrmAddItem_Load()
    End Sub

    ''' <summary>
    ''' Returns focus to the editor of the selected tab after a dialog closes. Each tab is tested
    ''' separately, and at most one can match.
    ''' </summary>
    Private Sub GiveBackFocus()
        If tabCtlListingType.SelectedTab Is tabMultiPics Then
            HtmlEditMP.Focus()
        End If
        If tabCtlListingType.SelectedTab Is tabMultiItems Then
            txtItemDescription.Focus()
        End If
        If tabCtlListingType.SelectedTab Is tabFreeEdit Then
            HtmlEdit.Focus()
        End If
    End Sub

    Private Sub CtlShipping1_Load_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlShipping1.Load

    End Sub

    Private Sub tabCtlListingType_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabCtlListingType.SelectedIndexChanged
        If (tabCtlListingType.SelectedTab Is tabMultiPics) Then
        End If
    End Sub

    Private Sub chkMultiPicsVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiPicsVideo.Click

    End Sub

    Private Sub chkMultiItemsUseVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiItemsUseVideo.Click

    End Sub

    Private Sub chkMultiPicsVideo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiPicsVideo.CheckedChanged

    End Sub

    ''' <summary>
    ''' ChangeAuctionType runs only for the button that becomes checked, so a switch between radio
    ''' buttons calls it once and not again for the button being unchecked.
    ''' </summary>
    Private Sub radAuctionTypeFixedPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAuctionTypeFixedPrice.CheckedChanged
        If sender.Checked Then
            ChangeAuctionType()
        End If
    End Sub

    ''' <summary>
    ''' On OK the chosen name and ID are taken. Otherwise the label reads None Selected, but
    ''' StoreCatId1 is still read from the dialog's p_StoreCategory.
    ''' </summary>
    Private Sub btnStoresCatChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoresCatChange.Click
        Dim frmStoreCat As frmStoreCategoryChooser

        frmStoreCat = New frmStoreCategoryChooser
        frmStoreCat.ShowDialog()
        If frmStoreCat.DialogResult = Windows.Forms.DialogResult.OK Then
            lblStoresCategory.Text = frmStoreCat.p_StoreCatName
            StoreCatId1 = frmStoreCat.p_StoreCategory
        Else
            lblStoresCategory.Text = "None Selected"
            StoreCatId1 = frmStoreCat.p_StoreCategory
        End If
        frmStoreCat.Dispose()
    End Sub

    Private Sub radStoresFixedPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radStoresFixedPrice.CheckedChanged
        If sender.Checked Then
            ChangeAuctionType()
        End If
    End Sub


    ''' <summary>
    ''' Fills ten percentage choices, 10 % through 100 % in steps of 10, with the number as item
    ''' data, and selects 10 %. It then lists the user's charities by name with their ID as item
    ''' data. fillItem reads both item data values when a donation is checked.
    ''' </summary>
    Private Sub InitializeCharities()
        Dim curCollection As List(Of cCharities.ShortCharityType)

        cboCharityPercentage.Items.Clear()
        For I As Integer = 10 To 100 Step 10
            cboCharityPercentage.Items.Add(New ComboListBox(CType(I, String) & " %", I))
        Next
        cboCharityPercentage.SelectedIndex = 0

        cboCharityName.Items.Clear()
        curCollection = cCharities.GetMyCharities
        For Each shctype As cCharities.ShortCharityType In curCollection
            cboCharityName.Items.Add(New ComboListBox(shctype.CharityName, shctype.CharityId))
        Next
        ' Setting SelectedIndex 0 on an empty list would throw, so a selection is made only when
        ' charities exist.
        If curCollection.Count > 0 Then cboCharityName.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Both charity combos follow the checkbox, so they can only be changed while donating is on.
    ''' </summary>
    Private Sub chkCharityDonate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCharityDonate.CheckedChanged
        cboCharityName.Enabled = chkCharityDonate.Checked
        cboCharityPercentage.Enabled = chkCharityDonate.Checked
    End Sub

    Private Sub FrmAddTemplateItem_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub

    ''' <summary>
    ''' Builds a fresh cAddItem: it first fills the template-related fields and the picture list,
    ''' then fills addItem.Item with the listing's category, prices, payment, shipping, return,
    ''' store, charity and enhancement settings. Live and Prep are not read anywhere in this body.
    ''' </summary>
    Private Function fillItem(ByVal Live As Boolean, Optional ByVal Prep As Boolean = False) As cAddItem
        Dim ItemIn As cAddItem
        Dim I As Integer
        Dim Pictures As String = ""
        Dim goloop As Boolean = False

        ItemIn = New cAddItem
        ItemIn.Context = Context
        ItemIn.Initialize()

        'Fill ItemIn

        ItemIn.intUserId = CurrentUserID
        ' The editor HTML goes to txtAuctionDescription and the plain description box goes to
        ' txtMainDescription.
        ItemIn.txtAuctionDescription = HtmlEditMP.InnerHtml
        ItemIn.txtAuctionTitle = TxtTitle.Text
        ItemIn.txtMainDescription = txtAuctionDesc.Text
        ItemIn.intTemplateId = LastTemplate.TemplateId
        ItemIn.intPreferenceId = CurrPrefId
        ItemIn.txtPaymentPolicy = txtPayment.Text
        ItemIn.txtReturnsPolicy = txtReturns.Text
        ItemIn.txtAdditionalInformation = txtAdditionalInformation.Text
        ItemIn.currentUserName = CurrentUserName
        ItemIn.intSiteId = Context.Site
        ItemIn.galleryView = chkGallery.Checked

        ' Each picture with a non-empty local filename and filename adds six comma-separated
        ' fields ending in a pipe: local name, file name, remote name, width, height, rotation.
        ' For example two qualifying pictures give "L1,F1,R1,640,480,0|L2,F2,R2,800,600,90|". When
        ' none qualify the string stays empty.
        For I = 0 To SelectedPics.Length - 1
            ' AndAlso checks LocalFilename for Nothing before its Length is read.
            If Not SelectedPics(I).LocalFilename Is Nothing AndAlso SelectedPics(I).LocalFilename.Length > 0 AndAlso SelectedPics(I).Filename.Length > 0 Then
                Pictures = Pictures & SelectedPics(I).LocalFilename & ","
                Pictures = Pictures & SelectedPics(I).Filename & ","
                Pictures = Pictures & SelectedPics(I).RemoteFilename & ","
                Pictures = Pictures & SelectedPics(I).PicImage.Width & ","
                Pictures = Pictures & SelectedPics(I).PicImage.Height & ","
                Pictures = Pictures & SelectedPics(I).Rotate & "|"
            End If
        Next
        ItemIn.txtPictures = Pictures

        With ItemIn.addItem.Item
            .Title = TxtTitle.Text
            .SubTitle = TxtSubtitle.Text
            .PrimaryCategory = New CategoryType
            .PrimaryCategory.CategoryID = txtCategory.Text
            If txtCategory2.Text.Length > 0 Then
                ' The text is compared with 0 by implicit numeric conversion. The length check
                ' before it keeps empty text out of this conversion, and a value of 0 leaves no
                ' secondary category.
                If txtCategory2.Text > 0 Then
                    .SecondaryCategory = New CategoryType
                    .SecondaryCategory.CategoryID = txtCategory2.Text
                End If
            End If
            ' A numeric duration becomes a prefixed code, so 7 becomes Days_7. Non-numeric text is
            ' passed through unchanged.
            If IsNumeric(CboDuration.Text) Then
                .ListingDuration = "Days_" & CboDuration.Text
            Else
                .ListingDuration = CboDuration.Text
            End If

            Dim currencyID As CurrencyCodeType
            Dim currencySymbol As String
            ' Currency and country are derived from Context.Site through the SDK utilities,
            ' independently of the currency labels on the form.
            Dim CountryCode As CountryCodeType = SiteUtility.GetCountryCodeType(Context.Site)

            currencyID = CurrencyUtility.GetDefaultCurrencyCodeType(Context.Site)
            currencySymbol = CurrencyUtility.GetCurrencySymbol(currencyID)

            .Currency = currencyID
            .Country = CountryCode
            ' CInt and CDbl raise an exception for empty or non-numeric text in the quantity and
            ' price boxes.
            .Quantity = CInt(TxtQuantity.Text)
            .Location = TxtLocation.Text
            ' A price is attached only when it is positive. Reserve and Buy It Now apply only to
            ' auctions, so with fixed price selected a reserve of 5 is dropped. Because And
            ' evaluates both sides, the reserve and Buy It Now texts are still parsed.
            If CDbl(TxtStartPrice.Text) > 0 Then
                .StartPrice = New AmountType
                .StartPrice.currencyID = .Currency
                .StartPrice.Value = CDbl(TxtStartPrice.Text)
            End If
            If CDbl(TxtReservePrice.Text) > 0 And radAuction.Checked Then
                .ReservePrice = New AmountType
                .ReservePrice.currencyID = .Currency
                .ReservePrice.Value = CDbl(TxtReservePrice.Text)
            End If
            If CDbl(TxtBuyItNowPrice.Text) > 0 And radAuction.Checked Then
                .BuyItNowPrice = New AmountType
                .BuyItNowPrice.currencyID = .Currency
                .BuyItNowPrice.Value = CDbl(TxtBuyItNowPrice.Text)
            End If

            ' Best offer is added only for non-auction listing types.
            If ChkEnableBestOffer.Checked And radAuction.Checked = False Then
                .BestOfferDetails = New BestOfferDetailsType
                .BestOfferDetails.BestOfferEnabled = ChkEnableBestOffer.Checked
            End If

            If chkBuyNowImmediate.Checked Then
                .AutoPay = True
            End If

            ' Each checked payment box adds one method code. With none checked the collection is
            ' empty but still present.
            .PaymentMethods = New BuyerPaymentMethodCodeTypeCollection
            If chkPaypal.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.PayPal)
            End If
            If chkPersonalCheque.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.PersonalCheck)
            End If
            If chkPostalorder.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.MOCC)
            End If
            If chkOther.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.Other)
            End If
            If chkCreditCards.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.CCAccepted)
            End If
            If chkEscrow.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.Escrow)
            End If
            If chkMoneyXfer.Checked Then
                .PaymentMethods.Add(BuyerPaymentMethodCodeType.MoneyXferAcceptedInCheckout)
            End If
            ' If none of the three listing-type radio buttons is checked, ListingType keeps its
            ' default.
            If radAuction.Checked Then
                .ListingType = ListingTypeCodeType.Chinese
            ElseIf radAuctionTypeFixedPrice.Checked Then
                .ListingType = ListingTypeCodeType.FixedPriceItem
            ElseIf radStoresFixedPrice.Checked Then
                .ListingType = ListingTypeCodeType.StoresFixedPrice
            End If

            ' The shipping control reports which of domestic, international and calculated
            ' shipping are used. Insurance is set only for non-calculated shipping, and the rate
            ' details only for calculated shipping.
            Dim shpType As ctlShipping.ShippingUsedType
            shpType = CtlShipping1.GetShippingTypesUsed

            .ShippingDetails = New ShippingDetailsType

            If shpType.Domestic Then

                .ShippingDetails.ShippingServiceOptions = New ShippingServiceOptionsTypeCollection
                .ShippingDetails.ShippingServiceOptions = CtlShipping1.GetShippingServiceOptions
                If Not shpType.Calculated Then
                    Dim InsOptions As InsuranceOptionCodeType

                    InsOptions = CtlShipping1.GetInsuranceOptions
                    ' The insurance fee is attached only for Optional or Required insurance, but
                    ' the chosen option is always stored.
                    If InsOptions = InsuranceOptionCodeType.Optional Or InsOptions = InsuranceOptionCodeType.Required Then
                        .ShippingDetails.InsuranceFee = CtlShipping1.GetInsurance
                    End If

                    .ShippingDetails.InsuranceOption = InsOptions
                End If
            End If

            ' International insurance details follow the same rule as domestic: the fee only for
            ' Optional or Required, the option always.
            If shpType.International Then
                .ShippingDetails.InternationalShippingServiceOption = New InternationalShippingServiceOptionsTypeCollection
                .ShippingDetails.InternationalShippingServiceOption = CtlShipping1.GetInternationalShippingServiceOptions

                If Not shpType.Calculated Then
                    .ShippingDetails.InternationalInsuranceDetails = New InsuranceDetailsType

                    Dim IntInsOption As InsuranceOptionCodeType
                    IntInsOption = CtlShipping1.GetIntInsuranceOptions
                    If IntInsOption = InsuranceOptionCodeType.Optional Or IntInsOption = InsuranceOptionCodeType.Required Then
                        .ShippingDetails.InternationalInsuranceDetails.InsuranceFee = CtlShipping1.GetIntInsurance
                    End If
                    .ShippingDetails.InternationalInsuranceDetails.InsuranceOption = IntInsOption
                End If
            End If

            ' Calculated shipping sets the shipping type and takes the rate details from the
            ' shipping control.
            If shpType.Calculated Then
                .ShippingDetails.ShippingType = ShippingTypeCodeType.Calculated
                .ShippingDetails.CalculatedShippingRate = New CalculatedShippingRateType
                .ShippingDetails.CalculatedShippingRate = CtlShipping1.getCalculatedShippingRate
            End If

            .ShipToLocations = New StringCollection
            .ShipToLocations = CtlShipToLocations.ReturnValuesAsCollection


            ' The return policy and the maximum dispatch time both come from the same
            ' cReturnsPolicy instance.
            Dim RP As cReturnsPolicy

            RP = New cReturnsPolicy

            .ReturnPolicy = New ReturnPolicyType
            .ReturnPolicy = RP.GetMyPolicy

            .DispatchTimeMax = RP.getMaxShippingTime

            .PrivateListing = chkPrivateListing.Checked

            ' A storefront block is added only when the first store category is positive.
            ' StoreCatId2 is copied as it stands.
            If StoreCatId1 > 0 Then
                .Storefront = New StorefrontType
                .Storefront.StoreCategoryID = StoreCatId1
                .Storefront.StoreCategory2ID = StoreCatId2
            End If

            ' The charity ID and percentage are read from the item data set up in
            ' InitializeCharities.
            If chkCharityDonate.Checked Then
                .Charity = New CharityType
                .Charity.CharityListing = True
                .Charity.CharityID = cboCharityName.SelectedItem.itemdata
                .Charity.DonationPercent = cboCharityPercentage.SelectedItem.itemdata
            End If

            .PayPalEmailAddress = txtPaypalemail.Text

            .SKU = txtSKU.Text

            ' Cross-border trade is applied through the cAddItem wrapper rather than set here on
            ' the item.
            If Me.chkCrossBorders.Checked Then
                ItemIn.addCrossBorderTrade()
            End If

            .HitCounter = New HitCounterCodeType()
            .HitCounter = HitCounterCodeType.BasicStyle

            .AttributeSetArray = attributeSetArray

            ' A condition is sent only while the condition combo is visible.
            If ddlItemCondition.Visible Then
                .ConditionID = ddlItemCondition.SelectedItem.itemdata
            End If

            ' Bold and highlight are added here. Featured and home-page featured are added after
            ' the gallery block, into the same collection.
            .ListingEnhancement = New ListingEnhancementsCodeTypeCollection
            If ChkBoldTitle.Checked Then
                .ListingEnhancement.Add(ListingEnhancementsCodeType.BoldTitle)
            End If
            If ChkHighLight.Checked Then
                .ListingEnhancement.Add(ListingEnhancementsCodeType.Highlight)
            End If

            ' If both gallery boxes were checked, GalleryType would end as Gallery because it is
            ' assigned second. The chkGalleryFeatured handler keeps the two apart when that box is
            ' toggled.
            If chkGallery.Checked Or chkGalleryFeatured.Checked Then
                .PictureDetails = New PictureDetailsType
                If chkGalleryFeatured.Checked Then
                    .PictureDetails.GalleryType = GalleryTypeCodeType.Featured
                End If
                If chkGallery.Checked Then
                    .PictureDetails.GalleryType = GalleryTypeCodeType.Gallery
                End If
            End If

            If chkFeaturedPlus.Checked Then
                .ListingEnhancement.Add(ListingEnhancementsCodeType.Featured)
            End If

            If chkHomePageFeatured.Checked Then
                .ListingEnhancement.Add(ListingEnhancementsCodeType.HomePageFeatured)
            End If

            .ApplicationData = TxtApplicationData.Text
        End With

        ' The caller receives the wrapper, and the SDK item is reached through addItem.Item.
        fillItem = ItemIn

    End Function


End Class
