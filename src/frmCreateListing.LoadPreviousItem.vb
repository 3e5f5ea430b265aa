' Fills the listing form from a stored listing and handles the form's picture, description-item,
' layout, dialog and category-search buttons. LoadPreviousItem reads the listing through cAddItem,
' copies it into the controls, fills SelectedPics from the stored picture list and then calls
' RedoMP. The description-item handlers keep the DescItems array in step with the rows of
' TableModel1 and rebuild the table with RedoTable(-1) after each change. Most handlers end with
' GiveBackFocus. The expand and contract handlers resize the same three panels inside
' tabCtlListingType.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports XPTable.Models
Imports XPTable.Editors
Imports XPTable.Renderers
Imports XPTable.Events
Imports XPTable.Sorting
Imports XPTable
Imports System.Drawing.Printing
Imports eBay.Service.Util
Imports eBay.Service.Core.Soap
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Call
Imports System.Text.RegularExpressions.Regex
Partial Public Class frmCreateListing
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Loads a stored listing through cAddItem.loadListingAS, then pushes its fields into the
    ''' controls: preference, title, listing type, store and item categories, condition, duration,
    ''' prices, flags, shipping, payments, location, ship-to, enhancements, item specifics, text
    ''' blocks and pictures.
    ''' </summary>
    Private Sub LoadPreviousItem(ByVal PrevItemID As Long)
        Dim loadit As New cAddItem
        loadit.loadListingAS(PrevItemID, True)

        With loadit.addItem.Item
            Dim i, PrefId, CategoryIndex As Integer
            Dim CatId As Long
            Dim bSpecifics As Boolean
            Dim sDuration As String
            Dim colShipToLocations As eBay.Service.Core.Soap.ShipToLocationsTypeCollection
            Dim shipping As eBay.Service.Core.Soap.ShippingDetailsType

            ' Selects the preference whose itemdata equals the stored preference id. If no entry
            ' matches, the combo keeps its current selection.
            For PrefId = 0 To cmbPreferenceName.Items.Count - 1
                If cmbPreferenceName.Items(PrefId).itemdata = loadit.intPreferenceId Then
                    cmbPreferenceName.SelectedIndex = PrefId
                    Exit For
                End If
            Next PrefId

            TxtTitle.Text = .Title
            If Not .SubTitle Is Nothing Then
                TxtSubtitle.Text = .SubTitle
            End If

            LastTemplate.TemplateId = loadit.intTemplateId

            ' Chinese and Dutch listings both select the auction radio. Any other listing type
            ' leaves every radio button as it was.
            If .ListingType = ListingTypeCodeType.Chinese Then
                radAuction.Checked = True
            ElseIf .ListingType = ListingTypeCodeType.Dutch Then
                radAuction.Checked = True
            ElseIf .ListingType = ListingTypeCodeType.FixedPriceItem Then
                radAuctionTypeFixedPrice.Checked = True
            ElseIf .ListingType = ListingTypeCodeType.StoresFixedPrice Then
                radStoresFixedPrice.Checked = True
            End If

            If Not .Storefront Is Nothing Then
                lblStoresCategory.Text = cStores.GetStoreNameForId(.Storefront.StoreCategoryID)
                StoreCatId1 = .Storefront.StoreCategoryID
            Else
                lblStoresCategory.Text = "None Selected"
            End If

            'CATEGORY
            CategoryIndex = 0
            ' If the primary category is not in the combo, CategoryIndex stays 0, so the first
            ' entry is selected and CategoryID1 keeps its previous value.
            CatId = .PrimaryCategory.CategoryID
            For i = 0 To cboCategory1.Items.Count - 1
                If cboCategory1.Items(i).itemdata = CatId Then
                    CategoryIndex = i
                    CategoryID1 = CatId
                    Exit For
                End If
            Next i

            If cboCategory1.Items.Count > 0 Then
                cboCategory1.SelectedIndex = CategoryIndex
            End If

            ' The condition combo is filled for the primary category before the stored condition
            ' is applied to it.
            Call loadItemConditionCombo(CatId)

            ' The stored condition is applied only when it is flagged as specified and is
            ' positive. Otherwise the combo stays as loadItemConditionCombo left it.
            If .ConditionIDSpecified AndAlso .ConditionID > 0 Then
                setItemConditionCombo(.ConditionID)
            End If

            'CATEGORY 2
            CategoryIndex = 0
            ' CatId is reused for the secondary category only after the condition combo has
            ' already been loaded, so the conditions always come from the primary category.
            If Not .SecondaryCategory Is Nothing Then
                CatId = .SecondaryCategory.CategoryID
                For i = 0 To cboCategory2.Items.Count - 1
                    If cboCategory2.Items(i).itemdata = CatId Then
                        CategoryIndex = i
                        CategoryID2 = CatId
                        Exit For
                    End If
                Next i

                If cboCategory2.Items.Count > 0 Then
                    cboCategory2.SelectedIndex = CategoryIndex
                End If
            End If

            'DURATION
            CategoryIndex = 0
            ' Turns the stored duration code into combo text. For example, "Days_7" becomes "7"
            ' and "GTC" stays "GTC". A value with no match selects index 0.
            sDuration = .ListingDuration
            If sDuration = "GTC" Then
                sDuration = "GTC"
            Else
                sDuration = sDuration.Replace("Days_", "")
            End If
            For i = 0 To CboDuration.Items.Count - 1
                If CboDuration.Items(i) = sDuration Then
                    CategoryIndex = i
                    Exit For
                End If
            Next i

            CboDuration.SelectedIndex = CategoryIndex

            ' Prices are shown with two decimals, so 12.5 becomes "12.50". A missing Buy It Now or
            ' reserve price is shown as "0.00".
            TxtStartPrice.Text = Format(.StartPrice.Value, "0.00")
            If Not .BuyItNowPrice Is Nothing Then
                TxtBuyItNowPrice.Text = Format(.BuyItNowPrice.Value, "0.00")
            Else
                TxtBuyItNowPrice.Text = "0.00"
            End If
            If Not .ReservePrice Is Nothing Then
                TxtReservePrice.Text = Format(.ReservePrice.Value, "0.00")
            Else
                TxtReservePrice.Text = "0.00"
            End If
            TxtQuantity.Text = .Quantity

            ChkEnableBestOffer.Checked = .BestOfferEnabled

            chkBuyNowImmediate.Checked = .AutoPay

            chkPrivateListing.Checked = .PrivateListing

            ' Only the presence of a CrossBorderTrade collection is tested, not what it contains.
            If Not .CrossBorderTrade Is Nothing Then
                chkCrossBorders.Checked = True
            Else
                chkCrossBorders.Checked = False
            End If

            shipping = .ShippingDetails

            ' The shipping control is reset first, so a listing without ShippingDetails leaves it
            ' in its initial state rather than keeping earlier values.
            CtlShipping1.Initialize()

            If Not .ShippingDetails Is Nothing Then
                CtlShipping1.loadFromShippingDetails(shipping)
            End If

            ' All payment boxes are cleared first, so afterwards only the methods in the stored
            ' list are checked. Codes not listed below are ignored.
            chkPaypal.Checked = False
            chkEscrow.Checked = False
            chkPostalorder.Checked = False
            chkCreditCards.Checked = False
            chkOther.Checked = False
            chkPersonalCheque.Checked = False
            chkMoneyXfer.Checked = False

            Dim pay As eBay.Service.Core.Soap.BuyerPaymentMethodCodeType
            For Each pay In .PaymentMethods
                If pay = BuyerPaymentMethodCodeType.PayPal Then
                    chkPaypal.Checked = True
                ElseIf pay = BuyerPaymentMethodCodeType.Escrow Then
                    chkEscrow.Checked = True
                ElseIf pay = BuyerPaymentMethodCodeType.MOCC Then
                    chkPostalorder.Checked = True
                ElseIf pay = BuyerPaymentMethodCodeType.CCAccepted Then
                    chkCreditCards.Checked = True
                ElseIf pay = BuyerPaymentMethodCodeType.Other Then
                    chkOther.Checked = True
                ElseIf pay = BuyerPaymentMethodCodeType.PersonalCheck Then
                    chkPersonalCheque.Checked = True
                ElseIf pay = BuyerPaymentMethodCodeType.MoneyXferAcceptedInCheckout Then
                    chkMoneyXfer.Checked = True
                End If
            Next


            txtPaypalemail.Text = .PayPalEmailAddress

            TxtLocation.Text = .Location
            txtSKU.Text = .SKU

            colShipToLocations = .ShipToLocations

            If Not colShipToLocations Is Nothing Then
                CtlShipToLocations.FillInitialValues(colShipToLocations)
            End If

            ' The enhancement boxes are only ever set to True here. A box checked before this load
            ' stays checked even if the listing lacks that enhancement.
            Dim enhancements As eBay.Service.Core.Soap.ListingEnhancementsCodeType
            If Not .ListingEnhancement Is Nothing Then
                For Each enhancements In .ListingEnhancement
                    If enhancements = ListingEnhancementsCodeType.BoldTitle Then
                        ChkBoldTitle.Checked = True
                    ElseIf enhancements = ListingEnhancementsCodeType.Featured Then
                        chkFeaturedPlus.Checked = True
                    ElseIf enhancements = ListingEnhancementsCodeType.Highlight Then
                        ChkHighLight.Checked = True
                    ElseIf enhancements = ListingEnhancementsCodeType.HomePageFeatured Then
                        chkHomePageFeatured.Checked = True
                    End If
                Next
            End If

            ' The gallery box is always checked. The attribute sets are kept in attributeSetArray
            ' for later use.
            chkGallery.Checked = True
            attributeSetArray = .AttributeSetArray

            ' bSpecifics is set to True just before the test, so the specifics button is shown in
            ' the ReloadedNotChecked state.
            bSpecifics = True
            If bSpecifics Then
                btnItemSpecificsVisible(True, frmCreateListing.SpecificsType.ReloadedNotChecked)
            ElseIf CheckItemSpecifics(CategoryID1) Then
                btnItemSpecificsVisible(True, frmCreateListing.SpecificsType.NoneSpecified)
            Else
                btnItemSpecificsVisible(False, frmCreateListing.SpecificsType.NoneSpecified)
            End If
        End With

        ' The description and policy texts come from cAddItem fields rather than from the eBay
        ' item. The full auction HTML goes straight into the multi-picture editor.
        With loadit
            txtAdditionalInformation.Text = .txtAdditionalInformation
            txtPayment.Text = .txtPaymentPolicy
            txtReturns.Text = .txtReturnsPolicy
            txtAuctionDesc.Text = .txtMainDescription

            HtmlEditMP.InnerHtml = .txtAuctionDescription
        End With
        ' The multiple-pictures template is selected before the stored pictures are loaded into
        ' SelectedPics.
        SelectTemplateItem(cTemplates.TemplateListingType.MultiplePics)

        ' Only the file name after the last backslash is shown. For example, "C:\v\a.flv" shows
        ' "a.flv". A name with no backslash makes InStrRev return 0, so Mid starts at 1 and the
        ' whole string is shown.
        If FLVFilename = "" Then
            chkMultiPicsVideo.Checked = False
            lblMultiPicsVideoFilename.Text = ""
        Else
            chkMultiPicsVideo.Checked = True
            lblMultiPicsVideoFilename.Text = Mid(FLVFilename, InStrRev(FLVFilename, "\") + 1)
        End If

        ' txtPictures holds records separated by "|", each with comma-separated fields. Field 0 is
        ' the local name, 1 is the file path checked on disk, 2 is the remote name and 5 is the
        ' rotation.
        Dim sPics As String = loadit.txtPictures

        Dim sArray() As String = sPics.Split("|")
        ' The count is one less than the number of pieces, so the piece after the last "|" is
        ' skipped. For example, "a|b|" splits into 3 pieces and the loop reads 2 records.
        Dim cntPics As Integer = sArray.Length - 1

        Dim PicFields() As String
        ' SelectedPics has slots 0 to 23. x advances only for records whose file exists, so
        ' missing files leave no gaps, and ImageIndex is 1-based.
        SelectedPics = New cAddItem.MultiPicsType(23) {}
        Dim x, tempx As Integer
        x = 0
        For tempx = 0 To cntPics - 1
            PicFields = sArray(tempx).Split(",")
            If System.IO.File.Exists(PicFields(1)) Then
                SelectedPics(x).Filename = PicFields(1)
                SelectedPics(x).ImageIndex = x + 1
                SelectedPics(x).LocalFilename = PicFields(0)
                SelectedPics(x).RemoteFilename = PicFields(2)
                SelectedPics(x).Rotate = PicFields(5)

                Dim ltat As New LoadThumbsAndRotate
                Dim bmp As Bitmap
                ' Builds the thumbnail. A landscape image is limited to width 96, anything else to
                ' height 96, with 0 given for the other side. The result is cloned before the
                ' working images are disposed.
                bmp = ltat.LoadBigImage(SelectedPics(x).Filename)

                If Not bmp Is Nothing Then
                    Dim newimg As Image
                    If bmp.Width > bmp.Height Then
                        newimg = ltat.LoadImageAndRotate(bmp, 96, 0, LastOrientation)
                    Else
                        newimg = ltat.LoadImageAndRotate(bmp, 0, 96, LastOrientation)
                    End If
                    SelectedPics(x).PicImage = newimg.Clone
                    newimg.Dispose()
                    bmp.Dispose()

                    ' The stored rotation is applied to the thumbnail after scaling. The rotated
                    ' image replaces the clone, which is then disposed.
                    If SelectedPics(x).Rotate > 0 Then
                        Dim rotateit As New RotateImage
                        newimg = SelectedPics(x).PicImage.Clone
                        SelectedPics(x).PicImage = rotateit.DoRotate(newimg, SelectedPics(x).Rotate)
                        newimg.Dispose()
                    End If



                    ' The first stored picture becomes both the item picture and the gallery
                    ' picture, with its local name kept in each Tag.
                    If x = 0 Then
                        picItemPicture.Image = SelectedPics(x).PicImage
                        picGalleryPicture.Tag = SelectedPics(0).LocalFilename
                        picGalleryPicture.Image = SelectedPics(x).PicImage
                        picItemPicture.Tag = SelectedPics(0).LocalFilename
                        GalleryImage = picItemPicture.Image
                        GalleryPic = True
                    End If
                End If
                ' x also advances when LoadBigImage returns Nothing, so that slot keeps its file
                ' names but has no PicImage.
                x = x + 1
            End If
        Next

        ' The multi-picture view is rebuilt only after SelectedPics is fully filled.
        RedoMP()

    End Sub

    Private Sub HtmlEdit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HtmlEdit.GotFocus

    End Sub

    ''' <summary>
    ''' Alternates the gallery picture between 90 degrees and 270 degrees on each click, tracked by
    ''' GalleryImageRotated. Because 90 plus 270 is 360, every second click restores the original
    ''' orientation. The rotation works on a clone, which is disposed afterwards.
    ''' </summary>
    Private Sub btnRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate.Click
        Dim new90 As Image

        If picGalleryPicture.Image Is Nothing Then Exit Sub

        Dim rotateit As New RotateImage

        new90 = picGalleryPicture.Image.Clone

        If GalleryImageRotated = False Then
            GalleryImageRotated = True
            picGalleryPicture.Image = rotateit.DoRotate(new90, 90)
        Else
            GalleryImageRotated = False
            picGalleryPicture.Image = rotateit.DoRotate(new90, 270)
        End If

        new90.Dispose()

    End Sub
    ''' <summary>
    ''' Removes the focused description row from TableModel1 and from DescItems. If that row was the
    ''' gallery image (column 0 checked), item 0 becomes the gallery image.
    ''' </summary>
    Private Sub hgbRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemRemove.Click
        Dim i, CurrentItem As Integer
        Dim OldGallery As Boolean = False

        CurrentItem = XPTable.FocusedCell.Row

        If XPTable.RowCount = 0 Then Exit Sub
        If XPTable.FocusedCell.Row < 0 Then Exit Sub
        If XPTable.FocusedCell.Row > XPTable.RowCount - 1 Then Exit Sub

        ' Make it NOT Gallery image
        If TableModel1(XPTable.FocusedCell.Row, 0).Checked Then
            OldGallery = True
            DescItems(XPTable.FocusedCell.Row).GalleryImage = False
        Else
            OldGallery = False
        End If

        XPTable.BeginUpdate()
        TableModel1.Rows.RemoveAt(XPTable.FocusedCell.Row)
        XPTable.EndUpdate()

        ' Shifts the later items down over the removed one. For example, with rows 0 to 2 and
        ' DescItems(0 To 3), removing row 1 copies item 2 into slot 1. The ReDim then trims the
        ' array to 0 To 2, keeping one slot beyond the rows.
        For i = 0 To UBound(DescItems) - 2
            If i >= CurrentItem Then
                DescItems(i) = DescItems(i + 1)
            End If
        Next
        ReDim Preserve DescItems(0 To XPTable.RowCount)

        ' When the gallery row was removed, item 0 takes over the gallery flag. The array still
        ' has slot 0 even when no rows remain.
        If OldGallery Then
            DescItems(0).GalleryImage = True
        End If

        RedoTable(-1)
    End Sub
    ''' <summary>
    ''' Opens the template chooser only when there are rows, every row's picture file exists and a
    ''' title is present after FillTemplateInfo. If the dialog does not return OK, LastTemplate is
    ''' put back to its value from before the dialog.
    ''' </summary>
    Private Sub btnFullPageEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullPageEdit.Click

        If XPTable.RowCount < 1 Then Exit Sub

        Dim i As Integer
        ' UBound minus 1 checks only the slots that have rows, because DescItems keeps one extra
        ' slot.
        For i = 0 To UBound(DescItems) - 1
            If Not System.IO.File.Exists((DescItems(i).PicImageFilename)) Then
                MsgBox("Please reselect pictures")
                Exit Sub
            End If

        Next i

        FillTemplateInfo()
        If TxtTitle.Text = "" Then Exit Sub

        Dim tc As New frmTemplateChooser
        Dim oldtemplate As TemplateType
        oldtemplate = LastTemplate
        tc.TemplateItemTitles = TemplateItemTitles

        tc.ShowDialog()
        If tc.DialogResult <> Windows.Forms.DialogResult.OK Then
            LastTemplate = oldtemplate
        End If
        tc.Dispose()
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Rotates the template picture 90 degrees per click. TemplateImageRotated cycles 0, 90, 180,
    ''' 270 and wraps back to 0, and btnItemOK stores it into the edited item.
    ''' </summary>
    Private Sub btnRotateTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotateTemplate.Click

        Dim new90 As Image

        If picItemPicture.Image Is Nothing Then Exit Sub

        TemplateImageRotated += 90
        If TemplateImageRotated = 360 Then TemplateImageRotated = 0

        Dim rotateit As New RotateImage

        new90 = picItemPicture.Image.Clone

        picItemPicture.Image = rotateit.DoRotate(new90, 90)

        new90.Dispose()
        GiveBackFocus()

    End Sub
    Private Sub Panel9_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlCategory.Paint

    End Sub

    ''' <summary>
    ''' Opens the specifics dialog for the category in txtCategory. Only an OK result marks the
    ''' specifics as Specified.
    ''' </summary>
    Private Sub btnItemSpecifics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSpecifics.Click
        Dim tempfrm As New frmListingSpecifics, ret As DialogResult

        tempfrm.p_CatId = txtCategory.Text
        tempfrm.Primary = True
        ret = tempfrm.ShowDialog

        If ret = DialogResult.OK Then
            btnItemSpecificsVisible(True, frmCreateListing.SpecificsType.Specified)
        End If
        tempfrm.Dispose()
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Passes the selected preference id, or -1 when nothing is selected, to the preferences
    ''' dialog. On OK it reloads preferences by the id the dialog returns.
    ''' </summary>
    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click

        frmPreferences.Context = Context

        If cmbPreferenceName.SelectedIndex = -1 Then
            frmPreferences.p_PreferenceId = -1
        Else
            frmPreferences.p_PreferenceId = cmbPreferenceName.Items(cmbPreferenceName.SelectedIndex).itemdata
        End If

        frmPreferences.ShowDialog()

        If frmPreferences.DialogResult = Windows.Forms.DialogResult.OK Then
            LoadPreferences(frmPreferences.p_PreferenceId)
        End If
        frmPreferences.Dispose()
        GiveBackFocus()
    End Sub
    Private Sub chkEuropeanUnion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Switches the template panel between two fixed layouts, using a width of 502 to tell which
    ''' one is showing. It then rescales each child by the ratio of the new size to the previous
    ''' size held in pnlTemplateWidth and pnlTemplateHeight.
    ''' </summary>
    Private Sub ExpandTemplatePanel()
        If pnlTemplateItem.Width = 502 Then
            pnlTemplateItem.Left = 369
            pnlTemplateItem.Top = 6
            pnlTemplateItem.Width = 641
            pnlTemplateItem.Height = 680
            btnExpand.Image = My.Resources.nav_down_right_red1
        Else
            pnlTemplateItem.Left = 508
            pnlTemplateItem.Top = 174
            pnlTemplateItem.Width = 502
            pnlTemplateItem.Height = 512
            btnExpand.Image = My.Resources.nav_up_left_blue1
        End If

        pnlTemplateItem.BringToFront()

        Dim c As Control
        Dim x1, y1, w1, h1 As Double

        For Each c In pnlTemplateItem.Controls
            'Find the relative position of this control based on the width that 
            'the panel may have been dragged to
            x1 = (c.Left) / pnlTemplateWidth
            ' For example, a child at Left 100 in a panel 502 wide gives x1 of about 0.1992. At
            ' width 641 that is about 127.7, which becomes 128 when assigned to the Integer
            ' property.
            c.Left = pnlTemplateItem.Width * x1
            y1 = c.Top / pnlTemplateHeight
            c.Top = pnlTemplateItem.Height * y1
            w1 = (c.Width) / pnlTemplateWidth
            c.Width = pnlTemplateItem.Width * w1
            h1 = (c.Height) / pnlTemplateHeight
            c.Height = pnlTemplateItem.Height * h1
        Next

        ' The new size is stored so the next toggle scales from the layout just applied.
        pnlTemplateWidth = pnlTemplateItem.Width
        pnlTemplateHeight = pnlTemplateItem.Height

    End Sub
    ''' <summary>
    ''' Grows the tab control left to btnSuggestedCategoriesGo and up to Panel8 while keeping its
    ''' right and bottom edges. It then sizes all three inner panels to fill it and swaps every
    ''' expand button for its contract button. Nothing happens when UseAutoScroll is set.
    ''' </summary>
    Private Sub btnExpand2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpand.Click, btnExpand2.Click, btnExpand3.Click

        If UseAutoScroll Then Exit Sub


        ' The width grows by exactly the distance the left edge moves. For example, Left 508 and
        ' Width 500 with a target of 8 give Width 1000 and Left 8, so the right edge stays at
        ' 1008.
        tabCtlListingType.Width = tabCtlListingType.Width + (tabCtlListingType.Left - (btnSuggestedCategoriesGo.Left))
        tabCtlListingType.Height = tabCtlListingType.Height + (tabCtlListingType.Top - Panel8.Top)

        tabCtlListingType.Left = btnSuggestedCategoriesGo.Left
        tabCtlListingType.Top = Panel8.Top

        pnlMultiPics.Width = tabCtlListingType.Width - 8
        pnlMultiPics.Height = tabCtlListingType.Height - 27
        temp2Resizer.PanelResized(pnlMultiPics)
        btnExpand2.Visible = False
        btnContract2.Visible = True

        pnlTemplateItem.Width = pnlMultiPics.Width
        pnlTemplateItem.Height = pnlMultiPics.Height
        temp1Resizer.PanelResized(pnlTemplateItem)
        btnExpand.Visible = False
        btnContract.Visible = True

        pnlHTMLEdit.Width = pnlMultiPics.Width
        pnlHTMLEdit.Height = pnlMultiPics.Height
        temp3Resizer.PanelResized(pnlHTMLEdit)
        btnExpand3.Visible = False
        btnContract3.Visible = True
    End Sub
    ''' <summary>
    ''' Restores the tab control to its saved PanelListing position and size, puts the three panels
    ''' at its origin and shows the expand buttons again.
    ''' </summary>
    Private Sub btnContract2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContract.Click, btnContract2.Click, btnContract3.Click

        tabCtlListingType.Width = PanelListingWidth
        tabCtlListingType.Height = PanelListingHeight
        tabCtlListingType.Left = PanelListingX
        tabCtlListingType.Top = PanelListingY

        pnlMultiPics.Width = PanelListingWidth - 8
        pnlMultiPics.Height = PanelListingHeight - 27
        pnlMultiPics.Left = 0
        pnlMultiPics.Top = 0
        temp2Resizer.PanelResized(pnlMultiPics)
        btnExpand2.Visible = True
        btnContract2.Visible = False

        pnlTemplateItem.Width = pnlMultiPics.Width
        pnlTemplateItem.Height = pnlMultiPics.Height
        pnlTemplateItem.Left = pnlMultiPics.Left
        pnlTemplateItem.Top = pnlMultiPics.Top
        temp1Resizer.PanelResized(pnlTemplateItem)
        btnExpand.Visible = True
        btnContract.Visible = False

        pnlHTMLEdit.Width = pnlMultiPics.Width
        pnlHTMLEdit.Height = pnlMultiPics.Height
        pnlHTMLEdit.Left = pnlMultiPics.Left
        pnlHTMLEdit.Top = pnlMultiPics.Top
        temp3Resizer.PanelResized(pnlHTMLEdit)
        btnExpand3.Visible = True
        btnContract3.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the edit fields, picture, picture file name from the Tag and rotation into
    ''' DescItems(EditingItem). It then restores the list buttons and rebuilds the table.
    ''' </summary>
    Private Sub btnItemOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemOK.Click
        btnItemAdd.Visible = True
        btnItemRemove.Visible = True
        btnItemMoveUp.Visible = True
        btnItemMoveDown.Visible = True
        btnItemOK.Visible = False
        btnItemCancel.Visible = False

        DescItems(EditingItem).Description = txtItemDescription.Text
        DescItems(EditingItem).Title = txtItemTitle.Text
        DescItems(EditingItem).picimage = picItemPicture.Image
        DescItems(EditingItem).PicImageFilename = picItemPicture.Tag
        DescItems(EditingItem).ImageRotated = TemplateImageRotated
        RedoTable(-1)
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Cancel restores only the button visibility. DescItems is left unchanged, so the edits are
    ''' dropped.
    ''' </summary>
    Private Sub btnItemCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemCancel.Click
        btnItemAdd.Visible = True
        btnItemRemove.Visible = True
        btnItemMoveUp.Visible = True
        btnItemMoveDown.Visible = True
        btnItemOK.Visible = False
        btnItemCancel.Visible = False

        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Swaps the focused item with the one above it; the first row cannot move up. GalleryIndex
    ''' follows whichever of the two swapped items carries the gallery flag.
    ''' </summary>
    Private Sub btnItemMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemMoveUp.Click
        Dim CurrentItem As Integer
        Dim SaveStore As cTemplates.DescItemsType

        CurrentItem = XPTable.FocusedCell.Row
        If XPTable.RowCount = 0 Then Exit Sub
        If XPTable.FocusedCell.Row < 0 Then Exit Sub
        If XPTable.FocusedCell.Row < 1 Then Exit Sub

        SaveStore = DescItems(CurrentItem - 1)
        DescItems(CurrentItem - 1) = DescItems(CurrentItem)
        DescItems(CurrentItem) = SaveStore

        If DescItems(CurrentItem - 1).GalleryImage Then
            GalleryIndex = CurrentItem - 1
        End If
        If DescItems(CurrentItem).GalleryImage Then
            GalleryIndex = CurrentItem
        End If

        RedoTable(-1)
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Swaps the focused item with the one below it; the last row cannot move down. GalleryIndex is
    ''' updated in the same way as when moving up.
    ''' </summary>
    Private Sub btnItemMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemMoveDown.Click
        Dim CurrentItem As Integer
        Dim SaveStore As cTemplates.DescItemsType

        CurrentItem = XPTable.FocusedCell.Row
        If XPTable.RowCount = 0 Then Exit Sub
        If XPTable.FocusedCell.Row < 0 Then Exit Sub
        If XPTable.FocusedCell.Row = TableModel1.Rows.Count - 1 Then Exit Sub

        SaveStore = DescItems(CurrentItem + 1)
        DescItems(CurrentItem + 1) = DescItems(CurrentItem)
        DescItems(CurrentItem) = SaveStore

        If DescItems(CurrentItem + 1).GalleryImage Then
            GalleryIndex = CurrentItem + 1
        End If
        If DescItems(CurrentItem).GalleryImage Then
            GalleryIndex = CurrentItem
        End If

        RedoTable(-1)
        GiveBackFocus()
    End Sub

    ''' <summary>
    ''' Lists popular keywords for the primary category, and does nothing except restore focus when
    ''' no category is chosen. The category panel is stretched down to the bottom of
    ''' pnlListingParams.
    ''' </summary>
    Private Sub btnPopularKeywords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopularKeywords.Click

        If CategoryID1 > 0 Then

            pnlSuggestedCategories.Visible = False

            lstPopularKeywords.Visible = True
            lstPopularKeywords.Items.Clear()

            ' The original panel height is saved only once, while pnlCategoryHeight is still below
            ' 1, so that btnRestoreCategory can restore it.
            If pnlCategoryHeight < 1 Then pnlCategoryHeight = pnlCategory.Height
            pnlCategory.Height = (pnlListingParams.Top - pnlCategory.Top) + pnlListingParams.Height

            btnPopularKeywords.Visible = False
            btnSuggestedCategories.Visible = False

            Dim PopularKeywordsClass As New cGetPopularKeywords
            Dim CategoryIdArray As eBay.Service.Core.Soap.StringCollection
            Dim cats As eBay.Service.Core.Soap.CategoryTypeCollection

            PopularKeywordsClass.Context = Context

            CategoryIdArray = New eBay.Service.Core.Soap.StringCollection
            cats = New eBay.Service.Core.Soap.CategoryTypeCollection

            CategoryIdArray.Add(CategoryID1.ToString)

            cats = PopularKeywordsClass.GetPopularKeywords(CategoryIdArray, False, 10)

            If Not cats Is Nothing AndAlso cats.Count > 0 Then
                Dim i As Integer
                For i = 0 To cats.Count - 1
                    Dim j As Integer
                    Dim KeywordList() As String
                    ' Each category's keywords are split on ";". If the first category has an
                    ' empty string, one blank entry is added and then the apology line.
                    KeywordList = cats.Item(i).Keywords.Split(";")
                    For j = 0 To UBound(KeywordList)
                        lstPopularKeywords.Items.Add(KeywordList(j))
                    Next
                Next
                If cats.Item(0).Keywords = "" Then
                    lstPopularKeywords.Items.Add("NO KEYWORDS FOUND - SORRY")
                End If
            End If

        End If

        GiveBackFocus()
    End Sub
    Private Sub lstPopularKeywords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPopularKeywords.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Hides both lists, shrinks the category panel back to its saved height and shows the two
    ''' search buttons again.
    ''' </summary>
    Private Sub btnRestoreCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreCategory.Click
        lstPopularKeywords.Visible = False
        pnlSuggestedCategories.Visible = False
        pnlCategory.Height = pnlCategoryHeight

        btnPopularKeywords.Visible = True
        btnSuggestedCategories.Visible = True
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Stretches the category panel the same way as the popular-keywords button, clears earlier
    ''' suggestions and resets the keyword inputs, with the AND/OR choice back at index 0.
    ''' </summary>
    Private Sub btnSuggestedCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggestedCategories.Click

        If pnlCategoryHeight < 1 Then pnlCategoryHeight = pnlCategory.Height
        pnlCategory.Height = (pnlListingParams.Top - pnlCategory.Top) + pnlListingParams.Height

        TableModel2.Rows.Clear()

        btnPopularKeywords.Visible = False
        btnSuggestedCategories.Visible = False
        lstPopularKeywords.Visible = False

        pnlSuggestedCategories.Visible = True
        txtKeyword1.Text = ""
        txtKeyword2.Text = ""
        cboAndOr.SelectedIndex = 0

        GiveBackFocus()
    End Sub

    ''' <summary>
    ''' Builds the keyword query and fills TableModel2 with suggested categories. Each row holds the
    ''' id, the category path text and the percent of items found.
    ''' </summary>
    Private Sub btnSuggestedCategoriesGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggestedCategoriesGo.Click
        Dim i As Integer
        Dim keywords As String

        If txtKeyword1.Text = "" Then Exit Sub
        TableModel2.Rows.Clear()

        keywords = ""
        ' AND joins the two words with a comma, and anything else wraps them in parentheses. For
        ' example, "lamp" and "brass" give "lamp,brass" or "(lamp,brass)".
        If txtKeyword2.Text <> "" Then
            If cboAndOr.Text = "AND" Then
                keywords = txtKeyword1.Text & "," & txtKeyword2.Text
            Else
                keywords = "(" & txtKeyword1.Text & "," & txtKeyword2.Text & ")"
            End If
        Else
            keywords = txtKeyword1.Text
        End If

        Dim gsc As New cGetSuggestedCategories
        Dim categories As eBay.Service.Core.Soap.SuggestedCategoryTypeCollection
        Dim cat As cCategories

        gsc.Context = Context
        categories = New eBay.Service.Core.Soap.SuggestedCategoryTypeCollection
        categories = gsc.GetSuggestedCategories(keywords)

        XPTableCat.BeginUpdate()

        For i = 0 To categories.Count - 1
            Dim sections(3) As String
            sections(0) = categories(i).Category.CategoryID.ToString
            cat = New cCategories()
            sections(1) = cat.GetCategoryString(categories(i).Category.CategoryID)
            sections(2) = ""
            Dim rowstring As New XPTable.Models.Row(sections)
            TableModel2.Rows.Add(rowstring)
            ' Row i can be addressed by the loop index because the rows were cleared before this
            ' loop. The percent goes into column 2 after the row is added.
            TableModel2(i, 2).Data = categories(i).PercentItemFound
        Next i

        XPTableCat.EndUpdate()
        GiveBackFocus()
    End Sub

End Class
