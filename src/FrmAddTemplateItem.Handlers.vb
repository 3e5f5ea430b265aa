' Backs the listing form's buttons and events: the multi-picture and multi-item editors, category
' search, layout expansion, preview and template choice. DescItems holds the item rows and is kept
' in step with the rows of TableModel1 shown in XPTable; each change to DescItems ends with
' RedoTable(-1) to redraw the table. TableModel2 holds suggested-category rows, and the
' add-category buttons read them back. Many handlers end with GiveBackFocus so the active tab's
' editor gets focus again after a dialog or button click. Under UseAutoScroll, which Load sets on
' small screens, the expand and resize handlers do nothing.
Imports eBay.Service.Util
Imports System.Web
Imports System.IO
Imports eBay.Service.Core.Soap
Imports System.Collections.Generic


Partial Public Class FrmAddTemplateItem
    Inherits System.Windows.Forms.Form

    Private Sub HtmlEdit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HtmlEdit.GotFocus

    End Sub
    Private Sub btnRotate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotate.Click
        ' With no picture there is nothing to rotate.
        If picGalleryPicture.Image Is Nothing Then Exit Sub

        ' DoRotate gets a clone, not the shown image. The clone is disposed once the result is
        ' assigned, so the picture box keeps only the image DoRotate returned.
        Dim obj As New RotateImage
        Dim bitmap2 As Image
        bitmap2 = DirectCast(picGalleryPicture.Image.Clone(), Image)

        ' GalleryImageRotated flips on each click, so clicks pass 90 and 270 in turn. The two
        ' angles add up to 360.
        If GalleryImageRotated = False Then
            GalleryImageRotated = True
            picGalleryPicture.Image = obj.DoRotate(bitmap2, 90)

        Else
            GalleryImageRotated = False
            picGalleryPicture.Image = obj.DoRotate(bitmap2, 270)
        End If

        bitmap2.Dispose()

    End Sub

    Private Sub hgbRemoveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemRemove.Click
        Dim i As Integer
        Dim OldRow As Integer
        Dim WasGalleryImage As Boolean
        ' OldRow is the first array slot to fill by shifting. Every entry after it moves down one
        ' place.
        OldRow = XPTable.FocusedCell.Row
        If XPTable.RowCount = 0 Then Return
        If XPTable.FocusedCell.Row < 0 Then Return
        If XPTable.FocusedCell.Row > XPTable.RowCount - 1 Then Return
        ' Column 0's check box marks the gallery row. If that row is removed, the gallery flag
        ' passes to the new first item.
        If TableModel1(XPTable.FocusedCell.Row, 0).Checked = True Then
            WasGalleryImage = True
            DescItems(XPTable.FocusedCell.Row).GalleryImage = False
        Else
            WasGalleryImage = False
        End If
        XPTable.BeginUpdate()
        TableModel1.Rows.RemoveAt(XPTable.FocusedCell.Row)
        XPTable.EndUpdate()
        ' The loop shifts each entry at or after OldRow down by one. The ReDim then cuts the array
        ' so its upper bound equals the new row count. Example: rows 0 to 3 with an upper bound of
        ' 4, remove row 1. Entries 2 and 3 move into slots 1 and 2, and the array shrinks to an
        ' upper bound of 3.
        For i = 0 To UBound(DescItems) - 2
            If i >= OldRow Then
                DescItems(i) = DescItems(i + 1)
            End If
        Next i

        ReDim Preserve DescItems(XPTable.RowCount)
        If WasGalleryImage = True Then DescItems(0).GalleryImage = True
        RedoTable(-1)
    End Sub


    Private Sub btnFullPageEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullPageEdit.Click
        Dim i As Integer
        If XPTable.RowCount < 1 Then Exit Sub

        ' The loop stops one short of the upper bound, matching the array's one slot beyond the
        ' last row. Every row's picture file must still exist on disk before the template is
        ' built.
        For i = 0 To UBound(DescItems) - 1
            If Not System.IO.File.Exists(DescItems(i).PicImageFilename) Then
                MsgBox("Please reselect pictures")
                Exit Sub
            End If
        Next i
        ' FillTemplateInfo shows its own message and returns without filling when the title is
        ' empty. The title check right after stops this handler as well.
        FillTemplateInfo()
        If TxtTitle.Text = "" Then Exit Sub

        Dim f As New frmTemplateChooser
        Dim oldtemplate As TemplateType
        ' The chooser may change mGlobals.LastTemplate while it is open. The old value is put back
        ' unless the user confirms with OK.
        oldtemplate = mGlobals.LastTemplate
        f.TemplateItemTitles = TemplateItemTitles
        f.ShowDialog()
        If f.DialogResult <> Windows.Forms.DialogResult.OK Then
            mGlobals.LastTemplate = oldtemplate
        End If
        f.Dispose()
        Call GiveBackFocus()
    End Sub

    Private Sub btnRotateTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRotateTemplate.Click
        If picItemPicture.Image Is Nothing Then Exit Sub
        ' TemplateImageRotated counts quarter turns as 0, 90, 180, 270 and wraps 360 back to 0.
        ' btnItemOK_Click stores it with the item, and RedoMP resets it.
        TemplateImageRotated = TemplateImageRotated + 90
        If TemplateImageRotated = 360 Then TemplateImageRotated = 0

        Dim obj As New RotateImage
        Dim bitmap2 As Image
        bitmap2 = DirectCast(picItemPicture.Image.Clone(), Image)


        ' Each click always passes 90 to DoRotate, whatever the count is. Only the stored count
        ' changes.
        picItemPicture.Image = obj.DoRotate(bitmap2, 90)
        bitmap2.Dispose()
        Call GiveBackFocus()
    End Sub

    Private Sub Panel9_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlCategory.Paint

    End Sub

    Private Sub btnItemSpecifics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemSpecifics.Click
        Dim f As New frmListingSpecifics
        ' The specifics dialog works from the category ID in txtCategory. Only an OK result marks
        ' the specifics as specified.
        f.p_CatId = txtCategory.Text
        f.Primary = True
        Dim dialogret As DialogResult
        dialogret = f.ShowDialog()
        If dialogret = Windows.Forms.DialogResult.OK Then
            Call btnItemSpecificsVisible(True, SpecificsType.Specified)
        End If
        f.Dispose()
        Call GiveBackFocus()
    End Sub


    Private Sub btnPreferences_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreferences.Click
        Dim temp1 As Integer
        ' frmPreferences is used through its default instance. A preference ID of -1 means no
        ' entry is selected in the combo box; otherwise the ID is the selected entry's ItemData.
        frmPreferences.Context = Context
        If cmbPreferenceName.SelectedIndex = -1 Then
            frmPreferences.p_PreferenceId = -1
        Else
            frmPreferences.p_PreferenceId = cmbPreferenceName.Items(cmbPreferenceName.SelectedIndex).ItemData
        End If
        frmPreferences.ShowDialog()
        If frmPreferences.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The ID is read back from the dialog after OK, so a preference picked or created
            ' inside the dialog is the one that gets loaded.
            temp1 = frmPreferences.p_PreferenceId
            Call LoadPreferences(temp1)
        End If
        frmPreferences.Dispose()
        Call GiveBackFocus()
    End Sub

    Private Sub chkEuropeanUnion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ExpandTemplatePanel()
        Dim temppercent As Double
        ' The 502 width marks the small layout. The panel switches between two fixed rectangles:
        ' small at (508,174) size 502x512, large at (369,6) size 641x680.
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
        ' Each child is scaled by its position and size relative to the last panel size stored in
        ' pnlTemplateWidth and pnlTemplateHeight. Example: Left 100 in a 502-wide panel gives
        ' 100/502, about 0.199; times 641 that is about 127.7, which becomes 128 on assignment.
        ' Those two fields must hold the panel's real earlier size and must not be zero.
        For Each f As Control In pnlTemplateItem.Controls
            temppercent = f.Left / pnlTemplateWidth
            f.Left = pnlTemplateItem.Width * temppercent
            temppercent = f.Top / pnlTemplateHeight
            f.Top = pnlTemplateItem.Height * temppercent
            temppercent = f.Width / pnlTemplateWidth
            f.Width = pnlTemplateItem.Width * temppercent
            temppercent = f.Height / pnlTemplateHeight
            f.Height = pnlTemplateItem.Height * temppercent
        Next
        ' The new size is stored as the baseline for the next toggle.
        pnlTemplateWidth = pnlTemplateItem.Width
        pnlTemplateHeight = pnlTemplateItem.Height
    End Sub

    Private Sub btnExpand2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExpand.Click, btnExpand2.Click, btnExpand3.Click
        If UseAutoScroll Then Return
        ' The tab control grows up and to the left until its left edge meets
        ' btnSuggestedCategoriesGo and its top meets Panel8. Width and height grow by the same
        ' amounts, so the right and bottom edges stay put. Example: Left 508 moving to 8 adds 500
        ' to the width.
        tabCtlListingType.Width = tabCtlListingType.Width + (tabCtlListingType.Left - btnSuggestedCategoriesGo.Left)
        tabCtlListingType.Height = tabCtlListingType.Height + (tabCtlListingType.Top - Panel8.Top)
        tabCtlListingType.Left = btnSuggestedCategoriesGo.Left
        tabCtlListingType.Top = Panel8.Top
        ' The three content panels are sized to the tab control, less 8 in width and 27 in height.
        ' Each resizer then rescales that panel's child controls to the new size.
        pnlMultiPics.Width = tabCtlListingType.Width - 8
        pnlMultiPics.Height = tabCtlListingType.Height - 27
        temp2Resizer.PanelResized(pnlMultiPics)

        ' All three expand/contract button pairs swap together, since one handler serves all three
        ' expand buttons.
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

    Private Sub btnContract2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContract.Click, btnContract2.Click, btnContract3.Click
        ' Restores the tab control to the geometry Load captured in the PanelListing fields. The
        ' three panels are put back at the origin with the same 8 and 27 insets.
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

    Private Sub btnItemOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemOK.Click
        btnItemAdd.Visible = True
        btnItemRemove.Visible = True
        btnItemMoveUp.Visible = True
        btnItemMoveDown.Visible = True
        btnItemOK.Visible = False
        btnItemCancel.Visible = False

        ' EditingItem is the row being edited, and its entry is overwritten with the editor's
        ' contents. The picture's file name comes from the picture box Tag, which RedoMP and other
        ' loaders set.
        DescItems(EditingItem).Description = txtItemDescription.Text
        DescItems(EditingItem).Title = txtItemTitle.Text
        DescItems(EditingItem).picimage = picItemPicture.Image
        DescItems(EditingItem).PicImageFilename = picItemPicture.Tag
        DescItems(EditingItem).ImageRotated = TemplateImageRotated

        Call RedoTable(-1)
        Call GiveBackFocus()
    End Sub

    ''' <summary>
    ''' Cancel only restores the buttons. DescItems is left as it was.
    ''' </summary>
    Private Sub btnItemCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemCancel.Click
        btnItemAdd.Visible = True
        btnItemRemove.Visible = True
        btnItemMoveUp.Visible = True
        btnItemMoveDown.Visible = True
        btnItemOK.Visible = False
        btnItemCancel.Visible = False
        Call GiveBackFocus()
    End Sub

    Private Sub btnItemMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemMoveUp.Click
        Dim i As Integer
        Dim Temp1 As DescItemsType
        i = XPTable.FocusedCell.Row
        If XPTable.RowCount = 0 Then Exit Sub
        If i < 0 Then Exit Sub
        ' The first row cannot move up, and this check also covers a missing focus (-1).
        If i < 1 Then Exit Sub
        Temp1 = DescItems(i - 1)
        DescItems(i - 1) = DescItems(i)
        DescItems(i) = Temp1
        ' After the swap, GalleryIndex follows the gallery item to its new slot if either swapped
        ' entry holds it.
        If DescItems(i - 1).GalleryImage = True Then GalleryIndex = i - 1
        If DescItems(i).GalleryImage = True Then GalleryIndex = i

        Call RedoTable(-1)
        Call GiveBackFocus()
    End Sub

    Private Sub btnItemMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemMoveDown.Click
        Dim i As Integer
        Dim Temp1 As DescItemsType
        i = XPTable.FocusedCell.Row
        If XPTable.RowCount = 0 Then Exit Sub
        If i < 0 Then Exit Sub
        ' The last row cannot move down. Its index is compared with TableModel1's row count.
        If i = TableModel1.Rows.Count - 1 Then Exit Sub
        Temp1 = DescItems(i + 1)
        DescItems(i + 1) = DescItems(i)
        DescItems(i) = Temp1
        If DescItems(i + 1).GalleryImage = True Then GalleryIndex = i + 1
        If DescItems(i).GalleryImage = True Then GalleryIndex = i

        Call RedoTable(-1)
        Call GiveBackFocus()
    End Sub

    Private Sub btnPopularKeywords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPopularKeywords.Click
        ' Keywords are looked up only after a primary category is chosen (CategoryID1 > 0).
        If CategoryID1 > 0 Then
            Dim PopularKeywords As cGetPopularKeywords
            Dim ReturnCatCol As CategoryTypeCollection
            Dim ReturnKeywordCol As StringCollection
            Dim temp1 As Integer
            pnlSuggestedCategories.Visible = False
            lstPopularKeywords.Visible = True
            lstPopularKeywords.Items.Clear()
            ' A pnlCategoryHeight below 1 means the original height has not been saved yet. It is
            ' saved only once, so btnRestoreCategory_Click can restore it after repeated
            ' expansions.
            If pnlCategoryHeight < 1 Then pnlCategoryHeight = pnlCategory.Height
            ' The category panel is stretched down to the bottom edge of pnlListingParams to make
            ' room for the keyword list.
            pnlCategory.Height = pnlListingParams.Top - pnlCategory.Top + pnlListingParams.Height
            btnPopularKeywords.Visible = False
            btnSuggestedCategories.Visible = False
            PopularKeywords = New cGetPopularKeywords
            PopularKeywords.Context = Context
            ReturnKeywordCol = New StringCollection
            ReturnCatCol = New CategoryTypeCollection
            ReturnKeywordCol.Add(CategoryID1.ToString)
            ReturnCatCol = PopularKeywords.GetPopularKeywords(ReturnKeywordCol, False, 10)
            If ReturnCatCol IsNot Nothing AndAlso ReturnCatCol.Count > 0 Then
                For temp1 = 0 To ReturnCatCol.Count - 1
                    ' Each result's Keywords string holds several keywords separated by
                    ' semicolons. Each piece becomes one list entry.
                    Dim StringSplit() As String = ReturnCatCol(temp1).Keywords.Split(";")
                    Dim temp2 As Integer
                    For temp2 = 0 To UBound(StringSplit)
                        lstPopularKeywords.Items.Add(StringSplit(temp2))
                    Next
                Next temp1
                ' Splitting an empty string gives one empty element, so a blank entry comes before
                ' this message.
                If ReturnCatCol(0).Keywords = "" Then

                    lstPopularKeywords.Items.Add("NO KEYWORDS FOUND - SORRY")
                End If
            End If
        End If
        Call GiveBackFocus()
    End Sub

    Private Sub lstPopularKeywords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPopularKeywords.SelectedIndexChanged

    End Sub

    Private Sub btnRestoreCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreCategory.Click
        lstPopularKeywords.Visible = False
        pnlSuggestedCategories.Visible = False
        ' The height restored here is the one saved by the keyword or suggested-category handlers.
        pnlCategory.Height = pnlCategoryHeight
        btnPopularKeywords.Visible = True
        btnSuggestedCategories.Visible = True
        Call GiveBackFocus()
    End Sub

    Private Sub btnSuggestedCategories_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggestedCategories.Click
        ' Uses the same save-once height rule and panel stretch as btnPopularKeywords_Click, then
        ' clears the previous search results.
        If pnlCategoryHeight < 1 Then pnlCategoryHeight = pnlCategory.Height
        pnlCategory.Height = pnlListingParams.Top - pnlCategory.Top + pnlListingParams.Height
        TableModel2.Rows.Clear()
        btnPopularKeywords.Visible = False
        btnSuggestedCategories.Visible = False
        lstPopularKeywords.Visible = False
        pnlSuggestedCategories.Visible = True
        txtKeyword1.Text = ""
        txtKeyword2.Text = ""
        cboAndOr.SelectedIndex = 0
        Call GiveBackFocus()
    End Sub

    Private Sub btnSuggestedCategoriesGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuggestedCategoriesGo.Click
        If txtKeyword1.Text = "" Then Exit Sub
        TableModel2.Rows.Clear()
        Dim FindSuggestedCategories As cGetSuggestedCategories
        Dim ReturnSuggestedCategoryCol As SuggestedCategoryTypeCollection
        Dim temp1 As Integer
        Dim UseThisKeyword As String = ""
        ' Two keywords are joined with a comma. The OR choice also wraps them in parentheses.
        ' Example: "lamp" and "brass" give "lamp,brass" for AND and "(lamp,brass)" for OR.
        If txtKeyword2.Text <> "" Then
            If cboAndOr.Text = "AND" Then
                UseThisKeyword = txtKeyword1.Text & "," & txtKeyword2.Text
            Else
                UseThisKeyword = "(" & txtKeyword1.Text & "," & txtKeyword2.Text & ")"
            End If
        Else
            UseThisKeyword = txtKeyword1.Text
        End If
        FindSuggestedCategories = New cGetSuggestedCategories
        FindSuggestedCategories.Context = Context
        ReturnSuggestedCategoryCol = New SuggestedCategoryTypeCollection

        ReturnSuggestedCategoryCol = FindSuggestedCategories.GetSuggestedCategories(UseThisKeyword)

        XPTableCat.BeginUpdate()
        For temp1 = 0 To ReturnSuggestedCategoryCol.Count - 1
            Dim Row1() As String

            ' Four slots, of which only indexes 0 to 2 are filled. Column 2 starts empty and is
            ' set just below.
            ReDim Row1(3)

            Row1(0) = ReturnSuggestedCategoryCol(temp1).Category.CategoryID.ToString
            Dim newcat As New cCategories
            Row1(1) = newcat.GetCategoryString(ReturnSuggestedCategoryCol(temp1).Category.CategoryID)

            Row1(2) = ""

            Dim Row As New XPTable.Models.Row(Row1)

            With Row
                TableModel2.Rows.Add(Row)

            End With
            With TableModel2
                ' The rows were cleared at the start, so temp1 is also the row's index in
                ' TableModel2. The percentage is stored as cell data, not as text.
                TableModel2(temp1, 2).Data = ReturnSuggestedCategoryCol(temp1).PercentItemFound
            End With
        Next
        XPTableCat.EndUpdate()

        Call GiveBackFocus()
    End Sub

    Private Sub XPTableCat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTableCat.Click

    End Sub


    Private Sub btnAddCat1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCat1.Click
        Dim i As Integer
        Dim CatId As Long
        Dim CatString As String
        i = XPTableCat.FocusedCell.Row
        If XPTableCat.RowCount = 0 Then Exit Sub
        If i < 0 Then Exit Sub
        ' The ID cell's text is converted to Long on assignment. A row whose column 0 is not
        ' numeric would fail here.
        CatId = TableModel2(i, 0).Text
        CatString = TableModel2(i, 1).Text
        cboCategory1.Text = CatString
        CategoryID1 = CatId
        ' Only the primary category also records the previously listed category and its text.
        PreviousListedCategory = CatId
        PreviousListedCategoryString = CatString
        Category1 = CatString
        txtCategory.Text = CategoryID1.ToString
        AddToCategories(CategoryID1, Category1)
        Call RedoCategories()

    End Sub

    Private Sub btnAddCat2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCat2.Click
        Dim i As Integer
        Dim CatId As Long
        Dim CatString As String
        i = XPTableCat.FocusedCell.Row
        If XPTableCat.RowCount = 0 Then Exit Sub
        If i < 0 Then Exit Sub
        CatId = TableModel2(i, 0).Text
        CatString = TableModel2(i, 1).Text
        cboCategory2.Text = CatString
        CategoryID2 = CatId
        Category2 = CatString
        ' txtCategory ends up showing whichever category was picked last, primary or secondary.
        txtCategory.Text = CategoryID2.ToString
        AddToCategories(CategoryID2, Category2)
        Call RedoCategories()
    End Sub

    Private Sub FrmAddTemplateItem_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Under auto-scroll the form keeps its fixed layout. Otherwise the form resizer runs
        ' first, then both panel resizers are set up again.
        If UseAutoScroll Then Exit Sub
        frmResizer.FormResized(Me)
        temp1Resizer.InitResizer(pnlTemplateItem, 0, 0)
        temp2Resizer.InitResizer(pnlMultiPics, 0, 0)
    End Sub

    Private Sub RedoMP()
        Dim i As Integer
        FlowPanel.Controls.Clear()
        ' SelectedPics is read at slots 0 to 7, and a slot counts only if its Filename is not
        ' empty. Each picture becomes a 94x80 centred thumbnail in FlowPanel.
        For i = 0 To 7
            If SelectedPics(i).Filename <> "" Then
                Dim NewPic As New PictureBox
                NewPic.Image = SelectedPics(i).PicImage
                NewPic.Size() = New System.Drawing.Size(94, 80)
                NewPic.SizeMode = PictureBoxSizeMode.CenterImage
                NewPic.BorderStyle = BorderStyle.FixedSingle
                FlowPanel.Controls.Add(NewPic)
            End If
        Next
        ' Both picture boxes show the gallery image and are tagged with slot 0's local file name.
        ' btnItemOK_Click later reads that Tag as the picture's file name.
        If GalleryImage IsNot Nothing Then
            picItemPicture.Image = GalleryImage
            picGalleryPicture.Tag = SelectedPics(0).LocalFilename
            picGalleryPicture.Image = GalleryImage
            picItemPicture.Tag = SelectedPics(0).LocalFilename
        End If
        ' A freshly loaded picture has no rotation, so the quarter-turn count starts over.
        TemplateImageRotated = 0
    End Sub

    Private Sub btnChoosePictures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChoosePictures.Click
        Dim CS As New frmSelectPictures
        CS.OneSelect = False
        ' GalleryPic is set before the dialog opens. After it closes, RedoMP rebuilds the
        ' thumbnails from whatever SelectedPics and GalleryImage then hold.
        GalleryPic = True
        CS.ShowDialog()
        CS.Dispose()
        RedoMP()
        Call GiveBackFocus()
    End Sub

    Private Sub lblMultiPics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SelectTemplateItem(TemplateListingType.MultiplePics)
    End Sub

    Private Sub btnChooseTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChooseTemplate.Click
        ' Checks run in order: a picture, a description, then body text. The first failure shows a
        ' message, focuses the field where there is one, and stops.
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
        If TxtTitle.Text = "" Then Exit Sub
        Dim f As New frmTemplateChooser
        Dim oldtemplate As TemplateType
        oldtemplate = mGlobals.LastTemplate
        f.TemplateItemTitles = TemplateItemTitles
        f.ShowDialog()
        If f.DialogResult <> Windows.Forms.DialogResult.OK Then
            mGlobals.LastTemplate = oldtemplate
        End If
        f.Dispose()
        Call GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Switches between raw HTML entry and the insert button: the text box and OK/Cancel show when
    ''' the insert button hides, and the other way round.
    ''' </summary>
    Private Sub ShowHideHTML(ByVal vis As Boolean)
        txtHTMLInsert.Visible = vis
        btnInsertOK.Visible = vis
        btnInsertCancel.Visible = vis
        btnInsertHTML.Visible = Not vis
    End Sub
    Private Sub btnInsertHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertHTML.Click
        txtHTMLInsert.Text = ""
        Call ShowHideHTML(True)
    End Sub

    Private Sub btnInsertCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertCancel.Click
        Call ShowHideHTML(False)
    End Sub

    Private Sub btnInsertOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertOK.Click
        ' The typed HTML replaces all of the editor's content.
        HtmlEditMP.InnerHtml = txtHTMLInsert.Text
        Call ShowHideHTML(False)
    End Sub

    Private Sub chkGalleryFeatured_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGalleryFeatured.CheckedChanged
        ' Keeps chkGallery the opposite of chkGalleryFeatured, so checking one always clears the
        ' other.
        If chkGalleryFeatured.Checked = True Then
            chkGallery.Checked = False
        Else
            chkGallery.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Does the same job as ShowHideHTML, for the free-edit description controls.
    ''' </summary>
    Private Sub ShowHideHTMLFree(ByVal vis As Boolean)
        txtDescription.Visible = vis
        btnAddDescription.Visible = vis
        btnCancelDescription.Visible = vis
        btnInsertHTMLFree.Visible = Not vis
    End Sub

    Private Sub btnInsertHTMLFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsertHTMLFree.Click
        txtDescription.Text = ""
        Call ShowHideHTMLFree(True)
    End Sub

    Private Sub btnAddDescription_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDescription.Click
        ' Replaces the free-edit editor's whole content with the typed HTML.
        HtmlEdit.InnerHtml = txtDescription.Text
        Call ShowHideHTMLFree(False)
    End Sub

    Private Sub btnCancelDescription_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelDescription.Click
        Call ShowHideHTMLFree(False)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' FillTemplateInfo runs before the integrity check so TemplateItemTitles matches the
        ' current fields.
        Call FillTemplateInfo()
        If Not VerifyListingIntegrity() Then Exit Sub
        Dim pf As New frmProgress
        Dim retApi As AddVerifyItem.AddItemOut
        Dim itemd As eBay.Service.Core.Soap.ItemType
        Dim tempitem As AddVerifyItem.AddItemType
        tempitem = FillItemDetails(False, True)
        Dim asc As AddVerifyItem = New AddVerifyItem
        asc.Context = Context

        ' The progress form is shown through ShowThreadForm while VerifyItem runs here.
        ' CloseProgress must follow the call so the progress window does not stay open.
        pf.MainText = "Communicating with eBay" & vbLf & vbLf & "Verify Listing"
        pf.TitleText = "Verify Listing"
        pf.TopMost = True
        ShowThreadForm(pf)
        retApi = asc.VerifyItem(tempitem)
        pf.CloseProgress()
        ' An empty ErrorString means verification passed. Only then is the item fetched and shown
        ' in the preview with the returned fees.
        If retApi.ErrorString = "" Then
            itemd = asc.GetItem(tempitem)

            Dim pr As New frmListingPreview()
            pr.p_GalleryItem = picGalleryPicture.Image
            pr.p_Fee = retApi.FeeCollection
            pr.p_Itemd = itemd
            pr.ShowDialog()
            pr.Dispose()
        Else
            MsgBox2.MsgBoxA(retApi.ErrorString)
        End If

        Call GiveBackFocus()
    End Sub

    Private Sub FillTemplateInfo()
        If TxtTitle.Text = "" Then
            MsgBox2.MsgBoxA("Please select an Auction Title")
            TxtTitle.Focus()
            Exit Sub
        End If
        ' Only the two multi-item layouts fill TemplateItemTitles, and FreeEdit leaves it
        ' unchanged. MultipleItems does not set MainText, so it keeps any earlier value.
        If TemplateItem = TemplateListingType.MultiplePics Then
            TemplateItemTitles.AuctionDescription = txtAuctionDesc.Text
            TemplateItemTitles.AuctionTitle = TxtTitle.Text
            TemplateItemTitles.AdditionalInformation = txtAdditionalInformation.Text
            TemplateItemTitles.PaymentDetails = txtPayment.Text
            TemplateItemTitles.ReturnsPolicy = txtReturns.Text
            TemplateItemTitles.ListingType = TemplateItem
            TemplateItemTitles.MainText = HtmlEditMP.InnerHtml
        ElseIf TemplateItem = TemplateListingType.MultipleItems Then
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

    Private Sub tabCtlListingType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabCtlListingType.SelectedIndexChanged
        ' TemplateItem follows the selected tab, and FillTemplateInfo and others decide their
        ' branch by it.
        If tabCtlListingType.SelectedTab Is tabFreeEdit Then
            TemplateItem = TemplateListingType.FreeEdit
        ElseIf tabCtlListingType.SelectedTab Is tabMultiItems Then
            TemplateItem = TemplateListingType.MultipleItems
        ElseIf tabCtlListingType.SelectedTab Is tabMultiPics Then
            TemplateItem = TemplateListingType.MultiplePics
        End If
    End Sub

    Private Sub FrmAddTemplateItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens under 1024 pixels wide or 769 high switch to auto-scroll, with a width of 1024
        ' and the working area's height. UseAutoScroll then turns off the expand and resize logic.
        If (Screen.PrimaryScreen.Bounds.Width < 1024) Or (Screen.PrimaryScreen.Bounds.Height < 769) Then
            UseAutoScroll = True
            Me.AutoScroll = True
            Me.Width = 1024
            Me.Height = Screen.GetWorkingArea(Me).Height
            Me.WindowState = FormWindowState.Normal
        End If
        ' Only the multi-picture tab stays in the tab control after loading.
        tabCtlListingType.TabPages.Remove(tabFreeEdit)
        tabCtlListingType.TabPages.Remove(tabMultiItems)

        lblCurrencyString0.Text = CurrencyString(CurrencyCode)
        lblCurrencyString1.Text = CurrencyString(CurrencyCode)
        lblCurrencyString2.Text = CurrencyString(CurrencyCode)
        ' The tab control's starting geometry is captured here. btnContract2_Click restores it
        ' later.
        PanelListingX = tabCtlListingType.Left
        PanelListingY = tabCtlListingType.Top
        PanelListingWidth = tabCtlListingType.Width
        PanelListingHeight = tabCtlListingType.Height

        ' TemplateItem is set before FrmAddItem_Load runs, since removing tabs does not go through
        ' the selected-tab mapping.
        TemplateItem = TemplateListingType.MultiplePics
        FrmAddItem_Load()

    End Sub

    ''' <summary>
    ''' Focus goes to the editor of whichever of the three tabs is selected.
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

        If tabCtlListingType.SelectedTab Is tabMultiPics Then
        End If
    End Sub

    Private Sub chkMultiPicsVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiPicsVideo.Click

    End Sub

    Private Sub chkMultiItemsUseVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiItemsUseVideo.Click

    End Sub

    Private Sub chkMultiPicsVideo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultiPicsVideo.CheckedChanged
    End Sub

    Private Sub radAuctionTypeFixedPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAuctionTypeFixedPrice.CheckedChanged
        ' CheckedChanged fires for the radio button being cleared as well as the one being set.
        ' The auction type is changed only for the one becoming checked.
        If sender.Checked Then Call ChangeAuctionType()
    End Sub

    Private Sub btnStoresCatChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoresCatChange.Click
        Dim f As New frmStoreCategoryChooser
        f.ShowDialog()

        ' On a result other than OK the label shows "None Selected", but the store category ID is
        ' still taken from the dialog.
        If f.DialogResult = DialogResult.OK Then
            lblStoresCategory.Text = f.p_StoreCatName
            StoreCatId1 = f.p_StoreCategory
        Else
            lblStoresCategory.Text = "None Selected"
            StoreCatId1 = f.p_StoreCategory
        End If

        f.Dispose()
    End Sub

    Private Sub radStoresFixedPrice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radStoresFixedPrice.CheckedChanged
        If sender.Checked Then Call ChangeAuctionType()
    End Sub
End Class
