' Validates the listing form, has eBay quote the fees, lists the item, and then saves, logs and
' resets the listing state; it also manages categories, listing-type options and the multi-item
' table. BtnAddItem_Click calls VerifyListingIntegrity, then fillItem, then verifyItemAS for a fee
' dialog, then fillItem again and listItemAS. The DescItems array always keeps one unused trailing
' slot, so its UBound equals the number of real items. hgbAddItem_Click, RedoTable, XPTable_Click,
' VerifyListingIntegrity and the post-listing reset all depend on that count. Category picks are
' recorded per user in the PreviousCategories table through the shared ADODB connection cnn.
Imports LybraVb
Imports System.Threading
Imports XPTable.Models


Partial Public Class frmCreateListing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in two phases, each in its own Try. The first phase verifies and shows fees, and the
    ''' user can stop there. The second phase lists the item and does the post-listing work. A
    ''' failure in either phase shows a message and lists nothing further.
    ''' </summary>
    Private Sub BtnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddItem.Click


        ' Stays Nothing unless an uploaded filename is found. ReDim Preserve grows it to the
        ' current index, so skipped entries leave gaps of Nothing.
        Dim itemids() As String

        '****************************************************************
        '* Add Item
        '********************************************************************


        If VerifyListingIntegrity() = False Then
            ' VerifyListingIntegrity has already shown the reason, so no message is needed here.
            Exit Sub
        End If

        FillTemplateInfo()

        Dim ThreadForm As frmProgress
        ' Two progress forms are used: ThreadForm2 covers the verify call and ThreadForm covers
        ' the listing call.
        Dim ThreadForm2 As New frmProgress

        ThreadForm = New frmProgress
        Dim AddItem As New cAddItem
        AddItem.Context = Me.Context

        ' fillItem(False, False) supplies the cAddItem that the verify call uses. The listing
        ' phase builds a fresh one with fillItem(True, False).
        AddItem = fillItem(False, False)

        'Run a verify first
        Dim AddItemOut As cAddItem.AddItemOut
        Try

            ThreadForm2.MainText = "Communicating with eBay" & vbLf & vbLf & "Verify Listing"
            ThreadForm2.TitleText = "Verify Listing"
            ThreadForm2.TopMost = True


            ' Shown before verifyItemAS so the user sees progress while the call blocks.
            [Global].ShowThreadForm(ThreadForm2)

            'Get the eBay Fees for a verify
            AddItemOut = AddItem.verifyItemAS
            ' Closed as soon as the call returns, so the top-most progress window is gone before
            ' the fee dialog or message box opens.
            ThreadForm2.CloseProgress()

            ' An empty ErrorString means the verify passed. errorMessage, a separate field, is
            ' still passed to the fee dialog as an informational message.
            If AddItemOut.ErrorString = "" Then

                Dim frm As New frmFees
                frm.FeeCollection = AddItemOut.FeeCollection
                frm.setMessage(AddItemOut.errorMessage)
                frm.ShowDialog()
                ' Only Cancel stops here, and no listing call is made. Any other result of the fee
                ' dialog continues to the listing phase.
                If frm.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    MsgBox2.MsgBoxA("Item Not Listed")
                    HtmlEdit.Focus()
                    frm.Dispose()
                    Exit Sub
                End If
                frm.Dispose()
                Me.Refresh()
            Else
                ' A non-empty ErrorString from the verify ends the click, and nothing is listed.
                MsgBox2.MsgBoxA(AddItemOut.ErrorString)
                HtmlEdit.Focus()
                Exit Sub
            End If
            ' These texts are set again below, with the title "Listing Item", before ThreadForm is
            ' actually shown.
            ThreadForm.MainText = "Communicating with eBay" & vbLf & vbLf & "Listing Item"
            ThreadForm.TitleText = "Sending Pictures"
            ThreadForm.TopMost = True

        Catch ex As Exception
            ' A verify-phase exception closes the progress form and exits without calling
            ' GiveBackFocus.
            ThreadForm2.CloseProgress()
            MsgBox2.MsgBox3("frmAddTemplateItem btnAddItem.click1 : " & ex.Message, MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try

        Try

            'Fill the item data
            '***************************************************************************************************************

            Dim NewAuctionDescription As String = AddItem.txtAuctionDescription

            ' Cleared first, so a failed listing never leaves the previous item's ID or fee on
            ' screen. TxtItemId is then set from the returned ItemID, which may be empty.
            TxtItemId.Text = ""
            TxtListingFee.Text = ""
            ThreadForm.MainText = "Communicating with eBay" & vbLf & vbLf & "Listing Item"
            ThreadForm.TitleText = "Listing Item"
            ThreadForm.TopMost = True

            Me.Refresh()

            'Now get the fee info again
            AddItem = fillItem(True, False)
            ' This second progress window stays up through the listing call. It is shown once the
            ' item is filled, as a progress dialog leaves the form's boxes disabled under Mono. It is
            ' closed after listItemAS or in the Catch below.
            [Global].ShowThreadForm(ThreadForm)

            AddItemOut = AddItem.listItemAS
            ThreadForm.CloseProgress()
            ' The listing counts as done only when ItemID is non-empty. ErrorString may still hold
            ' warnings in that case, as the final message handles.
            TxtItemId.Text = AddItemOut.ItemID


            If AddItemOut.ItemID <> "" Then 'Item actually listed

                ' Both existence checks run before any prompt, so the answers below are based on
                ' the state before saving.
                Dim NameExists As Boolean = AddItem.checkSavedListingNameExists
                Dim SKUExists As Boolean = AddItem.checkSKUExists


                'Autosave the listing
                Dim SkuAlreadyExists As Boolean = False
                Dim ListingAlreadyExists As Boolean = False
                Dim saveit As DialogResult

                ' SKU takes precedence. When a SKU is typed, only the SKU prompt can appear, and
                ' the listing-name prompt is considered only when the SKU box is empty. If the SKU
                ' is typed but does not exist, no prompt appears and both flags stay False.
                If txtSKU.Text.Length > 0 And SKUExists Then
                    saveit = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "SKU already exists")
                    ' Yes sets the overwrite flag for the SKU, and No leaves it False.
                    If saveit = Windows.Forms.DialogResult.No Then SkuAlreadyExists = False Else SkuAlreadyExists = True

                Else
                    If txtSKU.Text.Length = 0 And NameExists Then
                        saveit = MsgBox("Overwrite?", MsgBoxStyle.YesNo, "Listing already exists")
                        If saveit = Windows.Forms.DialogResult.No Then
                            ListingAlreadyExists = False
                        Else
                            ListingAlreadyExists = True

                        End If
                    End If
                End If
                ' The listing is saved whatever the answers were. The two flags only tell
                ' saveListing whether an existing listing or SKU should be overwritten.
                Dim SaveOK As Boolean = AddItem.saveListing(ListingAlreadyExists, SkuAlreadyExists, -1, True)

                'Log the listing
                Dim log As New cLogListing
                log.Context = Me.Context
                ' Records the new ItemID with the title and the text of both category combos.
                log.LogListing(AddItemOut.ItemID, TxtTitle.Text, cboCategory1.Text, cboCategory2.Text)

                'Add information to saved RemoteFilenames - the uploaded filenames
                Dim i As Integer = 0
                ' The source of the filenames depends on the template type. MultipleItems uses
                ' each DescItems entry's UploadedFilename, and MultiplePics uses the Pictures
                ' returned by the listing call. Any other type sends itemids as Nothing.
                If [Global].TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    For i = 0 To [Global].DescItems.GetUpperBound(0)
                        If Not [Global].DescItems(i).UploadedFilename Is Nothing Then
                            If [Global].DescItems(i).UploadedFilename <> "" Then
                                ' Example: if only entries 0 and 2 have filenames, itemids ends
                                ' with three slots and slot 1 is Nothing.
                                ReDim Preserve itemids(i)
                                itemids(i) = [Global].DescItems(i).UploadedFilename
                            End If
                        End If
                    Next
                ElseIf [Global].TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    ' Uses the same skip-and-grow rule as the MultipleItems loop, applied to the
                    ' picture names returned with the listing.
                    For i = 0 To AddItemOut.Pictures.GetUpperBound(0)
                        If Not AddItemOut.Pictures(i) Is Nothing Then
                            If AddItemOut.Pictures(i) <> "" Then
                                ReDim Preserve itemids(i)
                                itemids(i) = AddItemOut.Pictures(i)
                            End If
                        End If
                    Next
                End If
                Try
                    Dim ws As New DalriRa.DalriRaWS.Service1
                    ' Timeout is set to 10000 before the call. The empty Catch means a failed or
                    ' slow picture log never changes the listing result shown to the user.
                    ws.Timeout = 10000
                    Dim OK As Boolean = ws.LogPicturesForListing(AddItemOut.ItemID, itemids)
                Catch ex As Exception

                End Try

                'Clean everything up
                Me.TableModel1.Rows.Clear()
                ' A single-slot array has UBound 0, which is the "no items" state that
                ' VerifyListingIntegrity checks for MultipleItems listings.
                [Global].DescItems = New cTemplates.DescItemsType(0) {}
                [Global].GalleryImageRotated = False
                ' Also clears the gallery rotation flag and copies TimerIsSelling into
                ' TimerSelling once the listing succeeds.
                [Global].TimerSelling = [Global].TimerIsSelling
            End If
            ' There are three outcomes. An ItemID with no ErrorString is a plain success, an
            ' ItemID with an ErrorString is listed with a warning, and no ItemID means not listed,
            ' with ErrorString shown as the reason.
            If AddItemOut.ItemID <> "" Then
                If AddItemOut.ErrorString = "" Then
                    MsgBox2.MsgBoxA("Item Listed. Listing ID : " & AddItemOut.ItemID, MessageBoxButtons.OK, "Item Listed")
                Else
                    MsgBox2.MsgBoxA("Item Listed. Listing ID : " & AddItemOut.ItemID & vbCrLf & AddItemOut.ErrorString, MessageBoxButtons.OK, "Item Listed with warning")
                End If
            Else
                MsgBox2.MsgBoxA(AddItemOut.ErrorString, MessageBoxButtons.OK, "Item NOT Listed")
            End If

        Catch ex As Exception
            ' A listing-phase exception closes ThreadForm, which may already be closed if the
            ' exception came after listItemAS.
            ThreadForm.CloseProgress()
            MsgBox2.MsgBoxA(ex.Message, "frmAddTemplateItem - Add Item Error")
            HtmlEdit.Focus()
        End Try

        ' Reached after both success and failure of the listing phase, but not after the early
        ' exits in the verify phase.
        GiveBackFocus()

    End Sub

    ''' <summary>
    ''' Performs the same validation and fillItem(False, False) as the add button but calls only
    ''' verifyItemAS. No progress form is shown, and nothing is listed, saved or logged.
    ''' </summary>
    Private Sub BtnVerifyAddItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVerifyAddItem.Click

        '****************************************************************
        '* Verify Add Item 2
        '********************************************************************


        Try

            If Not VerifyListingIntegrity() = True Then
                HtmlEdit.Focus()
                Exit Sub
            End If

            'Fill the item data
            '***************************************************************************************************************

            Dim AddItem As New cAddItem
            AddItem.Context = Me.Context

            ' The fill comes after the integrity check, so fillItem never sees a form that failed
            ' validation.
            AddItem = fillItem(False, False)

            Dim AddItemOut As cAddItem.AddItemOut = AddItem.verifyItemAS

            If AddItemOut.ErrorString = "" Then 'Item verified
                Dim frm As New frmFees
                ' View-only mode shows the fees for information only, and the dialog's result is
                ' not examined afterwards.
                frm.p_ViewOnly = True
                frm.FeeCollection = AddItemOut.FeeCollection
                frm.setMessage(AddItemOut.errorMessage)

                frm.ShowDialog()

                frm.Dispose()

            Else
                MsgBox2.MsgBoxA(AddItemOut.ErrorString)
            End If


            ' Runs only on the normal path. An integrity failure focuses HtmlEdit instead, and an
            ' exception skips it.
            GiveBackFocus()

        Catch ex As Exception

            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - btnVerifyAddItem.click", MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try


    End Sub

    Private Sub BtnAddPic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Adds the full path of the chosen image. Duplicates are not checked, so picking the same
        ' file twice lists it twice.
        If Me.OpenFileDialogIMG.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.ListPictures.Items.Add(Me.OpenFileDialogIMG.FileName)
        End If
    End Sub

    Private Sub BtnRemovePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' A SelectedIndex of -1 means nothing is selected, and RemoveAt(-1) would throw.
        If Not Me.ListPictures.SelectedIndex = -1 Then
            Me.ListPictures.Items.RemoveAt(Me.ListPictures.SelectedIndex)
        End If
    End Sub

    Private Sub CboListType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cs As String
        cs = CboListType.Text
        ' The exact texts "StoresFixedPrice" and "FixedPriceItem" count as fixed price: they show
        ' Best Offer and hide the reserve and Buy It Now boxes. Any other text, including an empty
        ' one, does the reverse.
        Dim iv As Boolean = cs.Equals("StoresFixedPrice") Or cs.Equals("FixedPriceItem")
        ChkEnableBestOffer.Visible = iv
        TxtReservePrice.Visible = Not iv
        TxtBuyItNowPrice.Visible = Not iv
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "Categories"


    ''' <summary>
    ''' Upserts one row per user and category. If no row matches UserID and CategoryID, a row is
    ''' inserted with the name; otherwise only LastTimeUsed is refreshed. Both times come from
    ''' Now.ToString, so they use the current culture's date format.
    ''' </summary>
    Private Sub AddToCategories(ByVal Categoryid As Long, ByVal CategoryStr As String)

        Dim outwarn As Object
        Try
            Dim rs As New ADODB.Recordset

            rs.ActiveConnection = cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

            Dim sql As String = "Select * from PreviousCategories where UserID=" & CurrentUserID.ToString & " AND CategoryID=" & Categoryid.ToString

            rs.Open(sql)

            If rs.EOF Then
                sql = "INSERT into PreviousCategories ([CategoryID],[CategoryName],[LastTimeUsed],[UserID]) VALUES (" & Categoryid.ToString & ",?,'" & Now.ToString & "'," & CurrentUserID.ToString & ")"
                ' Appending "" turns a Nothing name into an empty string, so the Length call below
                ' cannot fail.
                Dim categoryName As String = CategoryStr & ""
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = cnn
                cmd.CommandText = sql
                ' The size is at least 1, so an empty name still gets a valid parameter. For
                ' example, "" gets size 1 and "Books" gets size 5.
                cmd.Parameters.Append(cmd.CreateParameter("CategoryName", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, categoryName.Length), categoryName))
                cmd.Execute(outwarn)
            Else
                sql = "update PreviousCategories set LastTimeUsed='" & Now.ToString & "' where userid=" & CurrentUserID.ToString & " and CategoryID=" & Categoryid.ToString
                cnn.Execute(sql, outwarn)
            End If
            rs.Close()

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - AddToCategories", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the form's CategoryID and Category after the picker closes. Changes apply only for OK
    ''' with a positive CategoryID. Unlike Cat2, this also updates the previous-listed category and
    ''' reloads the item-condition choices.
    ''' </summary>
    Private Sub Cat1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cat1Button.Click
        Try

            Dim frm As New frmSelectCategory
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                If CategoryID > 0 Then
                    PreviousListedCategory = CategoryID
                    PreviousListedCategoryString = Category
                    CategoryID1 = CategoryID
                    Category1 = Category
                    txtCategory.Text = CategoryID.ToString
                    ' Item conditions are loaded for the primary category only.
                    loadItemConditionCombo(CategoryID)
                    AddToCategories(CategoryID, Category)
                    ' The category is recorded in PreviousCategories before RedoCategories runs,
                    ' so the refreshed list can include it.
                    RedoCategories()
                End If
            End If

            HtmlEdit.Focus()
            frm.Dispose()

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - Cat1Button.click", MsgBox2.MsgType.ProgramError)
        End Try

        GiveBackFocus()

    End Sub

    ''' <summary>
    ''' Follows the same flow as Cat1Button_Click but stores the pick as the second category and
    ''' leaves PreviousListed* and the condition combo unchanged.
    ''' </summary>
    Private Sub Cat2Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cat2Button.Click
        Try

            Dim frm As New frmSelectCategory
            frm.StartPosition = FormStartPosition.CenterParent
            frm.ShowDialog()
            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                If CategoryID > 0 Then
                    CategoryID2 = CategoryID
                    Category2 = Category
                    txtCategory2.Text = CategoryID.ToString
                    AddToCategories(CategoryID2, Category2)
                    RedoCategories()
                End If
            End If

            frm.Dispose()
            HtmlEdit.Focus()

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - Cat2Button.click", MsgBox2.MsgType.ProgramError)
        End Try

        GiveBackFocus()

    End Sub



    ''' <summary>
    ''' Rebuilds the duration list for the checked radio button and toggles the price fields to
    ''' match. If no radio is checked, the existing durations stay and only the default selection
    ''' runs.
    ''' </summary>
    Private Sub ChangeAuctionType()
        Try
            PerformChecks()

            Dim count As Integer = 0
            If radAuction.Checked = True Then
                ' The While loop copies every entry up to UBound. An empty array has UBound -1 and
                ' adds nothing, which leaves no selection below.
                Dim durs() As String = Options.GetOptions("duration", DalriRa.Options.ListingType.Chinese)
                CboDuration.Items.Clear()
                While count <= UBound(durs)
                    CboDuration.Items.Add(durs(count))
                    count = count + 1
                End While

                ' Auction mode shows Buy It Now, reserve and all three currency labels, and hides
                ' Best Offer and immediate payment.
                TxtBuyItNowPrice.Visible = True
                LblBuyItNowPrice.Visible = True
                TxtReservePrice.Visible = True
                LblReservePrice.Visible = True
                ChkEnableBestOffer.Visible = False
                chkBuyNowImmediate.Visible = False
                lblCurrencyString0.Visible = True
                lblCurrencyString1.Visible = True
                lblCurrencyString2.Visible = True

            ElseIf radAuctionTypeFixedPrice.Checked = True Then
                Dim durs() As String = Options.GetOptions("duration", DalriRa.Options.ListingType.FixedPrice)
                CboDuration.Items.Clear()
                While count <= UBound(durs)
                    CboDuration.Items.Add(durs(count))
                    count = count + 1
                End While
                ' Fixed price hides Buy It Now and reserve, shows Best Offer and immediate
                ' payment, and keeps only the first currency label.
                TxtBuyItNowPrice.Visible = False
                LblBuyItNowPrice.Visible = False
                TxtReservePrice.Visible = False
                LblReservePrice.Visible = False
                ChkEnableBestOffer.Visible = True
                chkBuyNowImmediate.Visible = True
                lblCurrencyString0.Visible = True
                lblCurrencyString1.Visible = False
                lblCurrencyString2.Visible = False

            ElseIf radStoresFixedPrice.Checked = True Then
                Dim durs() As String = Options.GetOptions("duration", DalriRa.Options.ListingType.StoresListing)
                CboDuration.Items.Clear()
                While count <= UBound(durs)
                    CboDuration.Items.Add(durs(count))
                    count = count + 1
                End While
                ' Store listings use the same visibility as fixed price; only the source of the
                ' duration options differs.
                TxtBuyItNowPrice.Visible = False
                LblBuyItNowPrice.Visible = False
                TxtReservePrice.Visible = False
                LblReservePrice.Visible = False
                chkBuyNowImmediate.Visible = True
                ChkEnableBestOffer.Visible = True
                lblCurrencyString0.Visible = True
                lblCurrencyString1.Visible = False
                lblCurrencyString2.Visible = False
            End If
            If CboDuration.Items.Count > 0 Then
                ' FindString matches the first item starting with "7". For example, in "1 Day", "3
                ' Days", "7 Days" it returns 2, while "10 Days" or "17" would not match. With no
                ' match, the first duration is selected.
                Dim item As Integer = CboDuration.FindString("7")
                If item > -1 Then
                    CboDuration.SelectedIndex = item
                Else

                    CboDuration.SelectedIndex = 0
                End If
            End If


        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - ChangeAuctionType", MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try

    End Sub

    Private Sub radAuction_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radAuction.CheckedChanged
        ' Acts only when this radio becomes checked, not when it is cleared by another choice.
        ' Checked is read late-bound from sender.
        If sender.Checked Then
            ChangeAuctionType()
        End If
    End Sub

#End Region

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picItemPicture.Click
        Try


            If picItemPicture.Image Is Nothing Then
                SelectedPicture = ""
            End If
            Dim loadpics As New frmSelectPictures24
            loadpics.OneSelect = True
            ' picshow reads GalleryPic to choose which picture box receives the selection, so it
            ' is set True before the picker opens.
            GalleryPic = True
            loadpics.ShowDialog()
            loadpics.Dispose()

            ' Only a non-Nothing GalleryImage replaces the item picture, and its Tag becomes the
            ' first ModArray entry.
            If Not GalleryImage Is Nothing Then

                picItemPicture.Image = GalleryImage
                picItemPicture.Tag = [Global].ModArray(0)

            End If
            ' The rotation is reset even if the picker returned no image.
            TemplateImageRotated = 0
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - picItemPicture.click", MsgBox2.MsgType.ProgramError)
        End Try

        GiveBackFocus()
    End Sub


    ''' <summary>
    ''' Public entry point that forwards to picshow.
    ''' </summary>
    Public Sub PicSelected()
        picshow()
    End Sub

    ''' <summary>
    ''' Puts [Global].SingleImage and the first SelectedPic path into the gallery picture box when
    ''' GalleryPic is set, and into the item picture box otherwise.
    ''' </summary>
    Private Sub picshow()

        Try
            If GalleryPic Then
                picGalleryPicture.Tag = SelectedPic(0)

                picGalleryPicture.Image = [Global].SingleImage

            Else
                picItemPicture.Tag = SelectedPic(0)
                picItemPicture.Image = [Global].SingleImage
            End If

            Me.Refresh()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - picShow", MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try
    End Sub

    Private Sub cmbPreferenceName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPreferenceName.SelectedIndexChanged
        ' Payment info is reloaded before CurrPrefId changes. itemdata is read late-bound from the
        ' selected item.
        LoadPaymentInfo()
        CurrPrefId = cmbPreferenceName.SelectedItem.itemdata
    End Sub

    ''' <summary>
    ''' Requires a description, a title and a picture tag, in that order, and stops at the first
    ''' missing one with a message. It then appends the entry to DescItems and rebuilds the table.
    ''' </summary>
    Private Sub hgbAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnItemAdd.Click
        Try

            If txtItemDescription.Text = "" Then
                MsgBox2.MsgBoxA("Please enter Description")
                Exit Sub

            End If
            If txtItemTitle.Text = "" Then
                MsgBox2.MsgBoxA("Please enter Item Title")
                Exit Sub
            End If

            If picItemPicture.Tag = "" Then
                MsgBox2.MsgBoxA("Please select a picture")

                Exit Sub
            End If
            If DescItems Is Nothing Then

                ' A fresh array has one slot, UBound 0, meaning zero real items.
                DescItems = New cTemplates.DescItemsType(0) {}
            End If

            Dim itemcount As Integer = UBound(DescItems)

            itemcount = itemcount + 1

            ' Grows by one slot and fills the old trailing slot. For example, UBound 0 becomes 1,
            ' index 0 is written and slot 1 stays empty as the new trailing slot.
            ReDim Preserve DescItems(itemcount)

            'Item info
            DescItems(itemcount - 1).LocalFilename = SelectedPic(0)
            DescItems(itemcount - 1).Description = txtItemDescription.Text
            DescItems(itemcount - 1).Title = txtItemTitle.Text
            DescItems(itemcount - 1).PicImageFilename = [Global].LocalFilename
            DescItems(itemcount - 1).picimage = picItemPicture.Image
            DescItems(itemcount - 1).ImageRotated = TemplateImageRotated
            ' The first real item becomes the gallery image by default.
            If itemcount = 1 Then
                DescItems(0).GalleryImage = True
            End If
            RedoTable()

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - hgbAddItem.click", MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the table from DescItems, one row per real entry. The columns are gallery checkbox,
    ''' picture, filename, title, description and edit icon. CurrentGallery is reset to -1 on entry,
    ''' so the gallery row comes from the GalleryImage flags.
    ''' </summary>
    Private Sub RedoTable(Optional ByVal CurrentGallery As Integer = -1)
        Try
            Dim i As Integer = 0

            Dim rs As New ADODB.Recordset
            CurrentGallery = -1

            Me.XPTable.TableModel.Rows.Clear()

            rs.ActiveConnection = cnn
            rs.CursorType = ADODB.CursorTypeEnum.adOpenStatic

            Me.xpTable.BeginUpdate()
            ' Stops at UBound - 1 to skip the empty trailing slot. For example, UBound 3 gives
            ' rows 0 to 2.
            For i = 0 To UBound(DescItems) - 1

                Dim row As XPTable.Models.Row
                ' RowText(5) holds six strings. Columns 0 and 1 are left empty because their
                ' checkbox and image are set on the cells after the row is added.
                Dim RowText(5) As String

                RowText(0) = ""
                RowText(1) = ""
                RowText(2) = DescItems(i).PicImageFilename

                RowText(3) = DescItems(i).Title
                RowText(4) = DescItems(i).Description

                row = New XPTable.Models.Row(RowText)
                Me.TableModel1.Rows.Add(row)
                TableModel1.Item(i, 1).Image = DescItems(i).picimage
                ' The edit icon is loaded from the images folder under the startup path for every
                ' row.
                TableModel1.Item(i, 5).Image = Image.FromFile(Application.StartupPath & "/images/Edit_24x24.png")

                ' If several entries are flagged, the last flagged row becomes the gallery
                ' picture, although all of them show checked.
                If DescItems(i).GalleryImage Then
                    TableModel1.Item(i, 0).Checked = True
                    CurrentGallery = i
                End If
            Next

            ' With no rows, the gallery picture box is left as it was.
            If TableModel1.Rows.Count = 0 Then
                Me.xpTable.EndUpdate()
                Exit Sub
            End If
            If CurrentGallery > -1 Then
                picGalleryPicture.Image = TableModel1.Item(CurrentGallery, 1).Image
                picGalleryPicture.Tag = TableModel1.Item(CurrentGallery, 2).Text
            Else
                ' With no flagged entry, row 0 is checked and shown, but DescItems(0).GalleryImage
                ' itself is not set here.
                TableModel1.Item(0, 0).Checked = True
                picGalleryPicture.Image = TableModel1.Item(0, 1).Image
                picGalleryPicture.Tag = TableModel1.Item(0, 2).Text
            End If
            Me.xpTable.EndUpdate()

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - RedoTable", MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Row indexes are used directly as DescItems indexes, which holds because RedoTable adds rows
    ''' in DescItems order. Column 0 makes the clicked row the only gallery item, and column 5 loads
    ''' the row into the editor.
    ''' </summary>
    Private Sub XPTable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XPTable.Click
        Try


            Dim newGalleryImage As Integer = -1

            Dim focusedrow As Integer = Me.XPTable.FocusedCell.Row
            Dim focusedcolumn As Integer = Me.XPTable.FocusedCell.Column
            ' Exits before BeginUpdate, so a click with no focused cell never leaves an unmatched
            ' update.
            If focusedrow < 0 Then Exit Sub
            Me.XPTable.BeginUpdate()

            If focusedcolumn = 0 Then

                For i As Integer = 0 To Me.XPTable.RowCount - 1
                    If Not i = focusedrow Then 'reset gallerypic
                        TableModel1.Item(i, 0).Checked = False
                        DescItems(i).GalleryImage = False
                    Else
                        Me.picGalleryPicture.Image = TableModel1.Item(i, 1).Image
                        Me.picGalleryPicture.Tag = TableModel1.Item(i, 2).Text
                        DescItems(i).GalleryImage = True

                    End If
                Next
            ElseIf focusedcolumn = 5 Then 'edit

                txtItemTitle.Text = TableModel1.Item(focusedrow, 3).Text
                txtItemDescription.Text = TableModel1.Item(focusedrow, 4).Text
                picItemPicture.Image = TableModel1.Item(focusedrow, 1).Image
                picItemPicture.Tag = TableModel1.Item(focusedrow, 2).Text

                ' Hides add and remove and shows the OK, Cancel and move buttons while a row is
                ' being edited.
                btnItemAdd.Visible = False
                btnItemRemove.Visible = False
                btnItemOK.Visible = True
                btnItemCancel.Visible = True
                btnItemMoveUp.Visible = True
                btnItemMoveDown.Visible = True
                ' EditingItem keeps the index of the row loaded into the editor.
                EditingItem = focusedrow

            End If
            Me.XPTable.EndUpdate()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - xpTable.click", MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Shows a message and returns False at the first failed check. It fills empty Buy It Now and
    ''' reserve boxes with "0.00", and returns True if any exception occurs.
    ''' </summary>
    Private Function VerifyListingIntegrity() As Boolean
        Try
            ' The category box must be numeric and not "-1". An empty box fails IsNumeric and
            ' triggers the prompt.
            If Not IsNumeric(txtCategory.Text) Or txtCategory.Text = "-1" Then
                MsgBox2.MsgBoxA("Please choose a category")
                Return False
            End If

            If LastTemplate.TemplateId < 1 Then
                MsgBox2.MsgBoxA("Please select a template")
                Return False
            End If

            If Not DescItems Is Nothing Then
                ' UBound 0 means only the trailing slot exists, so a MultipleItems listing has no
                ' items yet.
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems And UBound(DescItems) = 0 Then
                    MsgBox2.MsgBoxA("Please select items to add to listing")
                    Return False
                End If
            End If

            ' Requires InnerText to be non-Nothing, then tests the InnerHtml length of the
            ' multi-picture editor.
            If Not HtmlEditMP.InnerText Is Nothing Then
                If TemplateItem = cTemplates.TemplateListingType.MultiplePics And HtmlEditMP.InnerHtml.Length = 0 Then
                    MsgBox2.MsgBoxA("Please add a description")
                    Return False
                End If
            End If

            ' The currency symbol comes from the current region, for example "$" in the United
            ' States.
            Dim currencySymbol As String = System.Globalization.RegionInfo.CurrentRegion.CurrencySymbol

            ' Text containing the symbol is rejected even if IsNumeric accepts it. The symbol is
            ' then stripped from this box and the later price boxes, so "$12.50" becomes "12.50"
            ' ready for another try.
            If Not IsNumeric(TxtStartPrice.Text) Or InStr(TxtStartPrice.Text, currencySymbol) > 0 Then
                MsgBox2.MsgBoxA("Numeric values only (no currency symbol required)")
                TxtStartPrice.Text = Replace(TxtStartPrice.Text, currencySymbol, "")
                TxtBuyItNowPrice.Text = Replace(TxtBuyItNowPrice.Text, currencySymbol, "")
                TxtReservePrice.Text = Replace(TxtReservePrice.Text, currencySymbol, "")
                TxtStartPrice.Focus()
                Return False
            End If
            If TxtBuyItNowPrice.Text.Length = 0 Then
                ' An empty Buy It Now price is treated as "0.00" and passes.
                TxtBuyItNowPrice.Text = "0.00"
            ElseIf Not IsNumeric(TxtBuyItNowPrice.Text) Or InStr(TxtBuyItNowPrice.Text, currencySymbol) > 0 Then
                MsgBox2.MsgBoxA("Numeric values only (no currency symbol required)")
                TxtBuyItNowPrice.Text = Replace(TxtBuyItNowPrice.Text, currencySymbol, "")
                TxtReservePrice.Text = Replace(TxtReservePrice.Text, currencySymbol, "")
                TxtBuyItNowPrice.Focus()
                Return False
            End If
            If TxtReservePrice.Text.Length = 0 Then
                ' An empty reserve price is treated as "0.00", like Buy It Now.
                TxtReservePrice.Text = "0.00"
            ElseIf Not IsNumeric(TxtReservePrice.Text) Or InStr(TxtReservePrice.Text, currencySymbol) > 0 Then
                MsgBox2.MsgBoxA("Numeric values only (no currency symbol required)")
                TxtReservePrice.Text = Replace(TxtReservePrice.Text, currencySymbol, "")
                TxtReservePrice.Focus()
                Return False
            End If
        Catch ex As Exception
            ' An exception during the checks is reported as a passing listing.
            Return True
        End Try
        Return True
    End Function


    Private Sub HoverGradientButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoverGradientButton1.Click
        Dim pref As New frmPreferences
        pref.Context = Me.Context
        pref.ShowDialog()
        pref.Dispose()
        ' Preferences are reloaded after the dialog closes, so any edits appear on this form.
        LoadPreferences(-1)
    End Sub

End Class
