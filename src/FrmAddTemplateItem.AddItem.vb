' Lists an item on eBay from the template form and keeps the form's supporting state: the
' listing's category picks, its listing-type controls, and the table of items for multi-item
' templates. A listing goes through validation (VerifyListingIntegrity), a verify call that
' returns fees, and then the real AddItem call. After that the result is saved locally and logged,
' and the picture table is cleared. DescItems is the shared item array, and its last slot is
' always left empty: hgbAddItem_Click, RedoTable, XPTable_Click, VerifyListingIntegrity and the
' post-listing reset all rely on this. Picture and category choices come back through form-level
' fields such as GalleryPic, SelectedPic, SingleImage, CategoryID and Category, which are read
' after the helper dialogs close.
#Region "Imports"
Imports eBay.Service.Core.Soap
Imports eBay.Service.Call
Imports eBay.Service.Util
Imports eBay.Service.Core.Sdk
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.ApplicationServices
Imports WindowsControlLibrary1.DomainUpDown
Imports XPTable.Models
Imports ADODB
Imports DalriRa.LoadTemplateForm
Imports Microsoft.VisualBasic.PowerPacks.DataRepeater
Imports System.Web.HttpUtility
Imports Heritage.HTMLEditor
Imports System.ComponentModel
Imports System.Globalization


#End Region

Partial Public Class FrmAddTemplateItem
    Inherits Form
#Region "Add Item"
    ''' <summary>
    ''' Validation runs before FillTemplateInfo so that nothing is built for a listing that would be
    ''' rejected anyway.
    ''' </summary>
    Private Sub BtnAddItem_Click(sender As Object, e As EventArgs) Handles BtnAddItem.Click
        If VerifyListingIntegrity() = False Then
            Exit Sub
        End If
        FillTemplateInfo()
        Dim ProgressForm As New frmProgress
        Dim ProgressForm1 As New frmProgress
        Dim ItemDetails As AddVerifyItem.AddItemType
        ' This first build of the item is only used for the verify call, which returns errors or a
        ' fee breakdown without listing.
        ItemDetails = FillItemDetails(False, False)
        Dim Verify As New AddVerifyItem
        Verify.Context = Context
        Try
            ' The progress form is shown first, and the Finally block closes it whether the verify
            ' call returns or throws.
            ProgressForm.MainText = "Communicating with eBay" & vbLf & vbLf & "Verify Listing"
            ProgressForm.TitleText = "Verify Listing"
            ProgressForm.TopMost = True
            ShowThreadForm(ProgressForm)
            Dim VerifyOut As AddVerifyItem.AddItemOut
            Try
                VerifyOut = Verify.VerifyItem(ItemDetails)
            Finally
                ProgressForm.CloseProgress()
            End Try
            ' An empty ErrorString means the verify passed. The fee dialog then acts as the user's
            ' last confirmation, and Cancel stops before anything is listed.
            If VerifyOut.ErrorString = "" Then

                Dim FeesForm As New frmFees
                FeesForm.FeeCollection = VerifyOut.FeeCollection
                FeesForm.ShowDialog()

                If FeesForm.DialogResult = Windows.Forms.DialogResult.Cancel Then
                    MsgBox2.MsgBoxA("Item Not Listed")
                    HtmlEdit.Focus()
                    FeesForm.Dispose()
                    Exit Sub
                Else
                    FeesForm.Dispose()
                    Me.Refresh()
                End If
            Else
                MsgBox2.MsgBoxA(VerifyOut.ErrorString)
                HtmlEdit.Focus()
                Exit Sub
            End If
            ' The second progress form stays open across the rebuild below and the AddItem call.
            ' It is closed on every exit path from here, including the empty-description abort.
            ProgressForm1.MainText = "Communicating with eBay" & vbLf & vbLf & "Listing Item"
            ProgressForm1.TitleText = "Sending Pictures"
            ProgressForm1.TopMost = True
            ShowThreadForm(ProgressForm1)
            ' The item is rebuilt with True as the first argument while the progress title reads
            ' "Sending Pictures". The empty-description check below treats an empty result as a
            ' failed build.
            ItemDetails = FillItemDetails(True, False)
            If ItemDetails.Description = "" Then
                ProgressForm1.CloseProgress()
                MsgBox("Listing Error - Please try again")
                Exit Sub
            End If


        Catch err As Exception
            MsgBox2.MsgBox3("frmAddTemplateItem btnAddItem.click1 : " & err.Message, MsgBox2.MsgType.ProgramError)
            Exit Sub
        End Try
        ' A second Try is used so that errors during the real listing are reported as an add
        ' error, not as a program error from the verify stage.
        Try
            Dim j As Integer

            Dim AddItemOut As AddVerifyItem.AddItemOut


            Dim Temp As String
            Dim TempRevert As String

            Temp = ItemDetails.Description
            ' TempRevert keeps the description before the tracker or footer and user-name
            ' substitutions. The saved database copy therefore holds only what the user wrote.
            TempRevert = ItemDetails.Description

            ' Both tag checks are case-sensitive (Binary). Upper case "</BODY>" is tried first,
            ' then "</body>", and a mixed-case tag such as "</Body>" falls through to plain
            ' appending. With the tracker on, every matched closing tag is replaced by the tracker
            ' text and one "</body>" is appended at the very end of the string. With the tracker
            ' off, the tag is replaced by the footer and no closing tag is added back.
            If InStr(Temp, "</BODY>", CompareMethod.Binary) > 0 Then
                If TrackerEnabled = True Then
                    Temp = Replace(Temp, "</BODY>", cTemplates.GetDalriRaTracker, 1, -1, CompareMethod.Binary) & vbLf & "</body>"
                Else
                    Temp = Replace(Temp, "</BODY>", DalriRaFooter, 1, -1, CompareMethod.Binary)
                End If
            ElseIf InStr(Temp, "</body>", CompareMethod.Binary) > 0 Then
                If TrackerEnabled = True Then
                    Temp = Replace(Temp, "</body>", cTemplates.GetDalriRaTracker, 1, -1, CompareMethod.Binary) & vbLf & "</body>"
                Else
                    Temp = Replace(Temp, "</body>", DalriRaFooter, 1, -1, CompareMethod.Binary)
                End If
            ElseIf TrackerEnabled = True Then
                Temp = Temp & vbLf & cTemplates.GetDalriRaTracker()
            Else
                Temp = Temp & vbLf & DalriRaFooter
            End If

            ' Every {USER_NAME} placeholder is replaced with the current user's name. This happens
            ' after the tracker or footer is inserted, so placeholders inside that text are
            ' replaced too.
            If InStr(Temp, "{USER_NAME}") > 0 Then
                Temp = Replace(Temp, "{USER_NAME}", CurrentUserName, 1, -1, CompareMethod.Binary)
            End If
            ItemDetails.Description = Temp

            ' The item ID and fee boxes are blanked before the call, so a failed listing cannot
            ' leave the previous listing's values showing.
            Me.TxtItemId.Text = ""
            Me.TxtListingFee.Text = ""
            ProgressForm1.MainText = "Communicating with eBay" & vbLf & vbLf & "Listing Item"
            ProgressForm1.TitleText = "Listing Item"
            ProgressForm1.TopMost = True
            Me.Refresh()


            Try
                AddItemOut = Verify.AddItem(ItemDetails)
            Finally
                ProgressForm1.CloseProgress()
            End Try

            ' An empty ItemID is the failure signal. In that case only the error message below is
            ' shown, and the table and DescItems are left alone so the user can retry.
            Me.TxtItemId.Text = AddItemOut.ItemID
            If AddItemOut.ItemID <> "" Then

                ItemDetails.Description = TempRevert
                ' The listing is stored with the original description (TempRevert) and the fee
                ' returned by eBay. It is then logged with the visible title and category texts.
                AddItemToDB(ItemDetails, AddItemOut.ItemID, AddItemOut.Fee)
                Dim x As New cLogListing
                x.Context = Context
                Call x.LogListing(AddItemOut.ItemID, TxtTitle.Text, cboCategory1.Text, cboCategory2.Text)

                j = 0

                ' picnames is resized up to each source index, so skipped entries leave Nothing
                ' gaps. For example, if items 0 and 2 have uploaded names, the array has length 3
                ' and index 1 is Nothing. If no picture qualifies, picnames stays Nothing.
                Dim picnames() As String
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems Then
                    ' DescItems ends with an empty spare slot, but that slot has no
                    ' UploadedFilename, so the null and empty checks skip it.
                    For j = 0 To DescItems.GetUpperBound(0)
                        If DescItems(j).UploadedFilename IsNot Nothing Then
                            If DescItems(j).UploadedFilename <> "" Then
                                ReDim Preserve picnames(j)
                                picnames(j) = DescItems(j).UploadedFilename
                            End If
                        End If
                    Next
                ElseIf TemplateItem = cTemplates.TemplateListingType.MultiplePics Then
                    For j = 0 To SelectedPics.GetUpperBound(0)
                        If SelectedPics(j).RemoteFilename IsNot Nothing Then
                            If SelectedPics(j).RemoteFilename <> "" Then
                                ReDim Preserve picnames(j)
                                picnames(j) = SelectedPics(j).RemoteFilename
                            End If
                        End If
                    Next
                End If

                ' Picture logging is best effort. The web service call has a 10000 ms timeout, and
                ' any exception is swallowed so the listing still counts as done.
                Try
                    Dim x1 As New DalriRaWS.Service1
                    x1.Timeout = 10000
                    Dim b As Boolean = x1.LogPicturesForListing(AddItemOut.ItemID, picnames)

                Catch ex As Exception

                End Try

                ' After a successful listing, the item table is emptied and DescItems goes back to
                ' a single empty slot, which is the same shape hgbAddItem_Click builds from
                ' Nothing.
                Me.TableModel1.Rows.Clear()
                DescItems = New cTemplates.DescItemsType(0) {}
                GalleryImageRotated = False
                TimerSelling = TimerIsSelling
            End If
            If AddItemOut.ItemID <> "" Then
                MsgBox2.MsgBoxA("Item Listed. Listing ID : " + AddItemOut.ItemID, MessageBoxButtons.OK, "Item Listed")
            Else
                MsgBox2.MsgBoxA(AddItemOut.ErrorString, MessageBoxButtons.OK, "Item NOT Listed")
            End If
        Catch ex As Exception
            MsgBox2.MsgBoxA(ex.Message, "frmAddTemplateItem - Add Item Error")
            HtmlEdit.Focus()
        End Try
        ' Runs on every path that reaches the end of the method. Earlier Exit Sub paths skip it.
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Performs the same verify call as BtnAddItem_Click but never lists. The fee form is opened
    ''' view-only, so its result is ignored.
    ''' </summary>
    Private Sub BtnVerifyAddItem2_Click(sender As Object, e As EventArgs) Handles BtnVerifyAddItem.Click
        Try

            If VerifyListingIntegrity() = False Then
                Me.HtmlEdit.Focus()
                Exit Sub
            End If

            Dim AddItemOut As AddVerifyItem.AddItemOut
            Dim ItemDetails As AddVerifyItem.AddItemType
            ItemDetails = FillItemDetails(False, False)
            Dim Verify As New AddVerifyItem

            Verify.Context = Context
            AddItemOut = Verify.VerifyItem(ItemDetails)
            If AddItemOut.ErrorString = "" Then
                Dim FeesForm As New frmFees
                FeesForm.p_ViewOnly = True
                FeesForm.FeeCollection = AddItemOut.FeeCollection
                FeesForm.ShowDialog()
                FeesForm.Dispose()
            Else
                MsgBox2.MsgBoxA(AddItemOut.ErrorString)
            End If
            GiveBackFocus()

        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - btnVerifyAddItem.click", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Adds whatever file the image dialog returns to the picture list, without checking for
    ''' duplicates.
    ''' </summary>
    Private Sub BtnAddPic_Click(sender As Object, e As EventArgs)
        If OpenFileDialogIMG.ShowDialog() = DialogResult.OK Then
            Me.ListPictures.Items.Add(Me.OpenFileDialogIMG.FileName)
        End If
    End Sub
    ''' <summary>
    ''' A SelectedIndex of -1 means no row is selected, so nothing is removed.
    ''' </summary>
    Private Sub BtnRemovePic_Click(sender As Object, e As EventArgs)
        Dim SelIndex As Integer
        SelIndex = Me.ListPictures.SelectedIndex
        If SelIndex <> -1 Then
            Me.ListPictures.Items.RemoveAt(SelIndex)
        End If
    End Sub
    ''' <summary>
    ''' Best Offer is shown only for the two fixed-price type names. Reserve and Buy It Now are
    ''' shown for every other type, including unknown text.
    ''' </summary>
    Private Sub CboListType_SelectedIndexChanged(sender As Object, e As EventArgs)
        Dim ListingTypeStr As String
        Dim ListingTypeBool As Boolean
        ListingTypeStr = Me.CboListType.Text
        ListingTypeBool = ListingTypeStr.Equals("StoresFixedPrice") Or ListingTypeStr.Equals("FixedPriceItem")
        Me.ChkEnableBestOffer.Visible = ListingTypeBool
        Me.TxtReservePrice.Visible = Not ListingTypeBool
        Me.TxtBuyItNowPrice.Visible = Not ListingTypeBool
    End Sub
    Private Sub Label1_Click(sender As Object, e As EventArgs)

    End Sub
#Region "Categories"
    ''' <summary>
    ''' Keeps one PreviousCategories row per user and category. The row is inserted on first use and
    ''' only has LastTimeUsed refreshed after that. The category name is passed through
    ''' removebadchars before it is put into the INSERT.
    ''' </summary>
    Private Sub AddToCategories(NewCategoryID As Long, CategoryStr As String)
        Try
            Dim rsCat As New ADODB.Recordset
            rsCat.ActiveConnection = cnn
            ' A static cursor is used so that EOF right after Open reliably shows whether a
            ' matching row exists.
            rsCat.CursorType = CursorTypeEnum.adOpenStatic
            Dim strsql As String
            ' Dummy only receives the records-affected output of Execute, and its value is never
            ' read.
            Dim Dummy As Object
            strsql = "Select * from PreviousCategories where UserID=" & CurrentUserID.ToString & " AND CategoryID=" & NewCategoryID.ToString
            rsCat.Open(strsql)
            If rsCat.EOF Then
                strsql = "INSERT into PreviousCategories ([CategoryID],[CategoryName],[LastTimeUsed],[UserID]) VALUES (" & _
                NewCategoryID.ToString & ",'" & removebadchars(CategoryStr) & "','" & Now.ToString & "'," & CurrentUserID.ToString & ")"
                cnn.Execute(strsql, Dummy)
            Else
                strsql = "update PreviousCategories set LastTimeUsed='" & Now.ToString & "' where userid=" & CurrentUserID.ToString & " and CategoryID=" & NewCategoryID.ToString
                cnn.Execute(strsql, Dummy)
            End If
            rsCat.Close()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - AddToCategories", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' CategoryID and Category are read after the category dialog closes. A value of zero or below
    ''' is treated as no choice, even if the dialog returned OK.
    ''' </summary>
    Private Sub Cat1Button_Click(sender As Object, e As EventArgs) Handles Cat1Button.Click
        Try
            Dim CatSelectionForm As New frmSelectCategory
            CatSelectionForm.StartPosition = FormStartPosition.CenterParent
            CatSelectionForm.ShowDialog()
            If CatSelectionForm.DialogResult = Windows.Forms.DialogResult.OK Then
                If CategoryID <= 0 Then
                Else
                    ' Only the primary category is remembered as the previously listed category.
                    ' Cat2Button_Click does not update these fields.
                    PreviousListedCategory = CategoryID
                    PreviousListedCategoryString = Category

                    CategoryID1 = CategoryID
                    Category1 = Category
                    txtCategory.Text = CategoryID.ToString
                    ' The PreviousCategories table is updated before RedoCategories runs.
                    AddToCategories(CategoryID, Category)
                    RedoCategories()
                End If
            End If
            HtmlEdit.Focus()
            CatSelectionForm.Dispose()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - Cat1Button.click", MsgBox2.MsgType.ProgramError)
        End Try
        GiveBackFocus()
    End Sub
    ''' <summary>
    ''' Works like Cat1Button_Click but fills the second category fields and does not touch the
    ''' previously listed category.
    ''' </summary>
    Private Sub Cat2Button_Click(sender As Object, e As EventArgs) Handles Cat2Button.Click
        Try
            Dim CatSelectionForm As New frmSelectCategory
            CatSelectionForm.StartPosition = FormStartPosition.CenterParent
            CatSelectionForm.ShowDialog()
            If CatSelectionForm.DialogResult = Windows.Forms.DialogResult.OK Then
                If CategoryID <= 0 Then
                Else
                    CategoryID2 = CategoryID
                    Category2 = Category
                    txtCategory2.Text = CategoryID.ToString
                    AddToCategories(CategoryID2, Category2)

                    RedoCategories()
                End If
            End If
            CatSelectionForm.Dispose()
            HtmlEdit.Focus()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - Cat2Button.click", MsgBox2.MsgType.ProgramError)
        End Try
        GiveBackFocus()
    End Sub
#End Region
    ''' <summary>
    ''' Rebuilds the duration list and the price controls for whichever listing-type radio button is
    ''' checked. If none is checked, the lists and controls keep their previous state.
    ''' </summary>
    Private Sub ChangeAuctionType()
        Dim i As Integer
        Try
            ' PerformChecks runs before any control changes here.
            PerformChecks()
            i = 0
            Dim duration() As String
            If radAuction.Checked = True Then

                duration = Options.GetOptions("duration", Options.ListingType.Chinese)
                CboDuration.Items.Clear()
                While i <= UBound(duration)
                    CboDuration.Items.Add(duration(i))
                    i = i + 1
                End While

                TxtBuyItNowPrice.Visible = True
                LblBuyItNowPrice.Visible = True
                TxtReservePrice.Visible = True
                LblReservePrice.Visible = True
                ChkEnableBestOffer.Visible = False

                lblCurrencyString0.Visible = True
                lblCurrencyString1.Visible = True
                lblCurrencyString2.Visible = True

            ElseIf radAuctionTypeFixedPrice.Checked = True Then

                ' Fixed-price listings show only the first currency label, because only the start
                ' price box stays visible.
                duration = Options.GetOptions("duration", Options.ListingType.FixedPrice)
                CboDuration.Items.Clear()
                While i <= UBound(duration)
                    CboDuration.Items.Add(duration(i))
                    i = i + 1
                End While

                'Fixed Price single item listings have no Buy It Now option
                TxtBuyItNowPrice.Visible = False
                LblBuyItNowPrice.Visible = False
                TxtReservePrice.Visible = False
                LblReservePrice.Visible = False
                'Fixed Price single item listings can have best offer enabled
                ChkEnableBestOffer.Visible = True

                lblCurrencyString0.Visible = True
                lblCurrencyString1.Visible = False
                lblCurrencyString2.Visible = False

            ElseIf radStoresFixedPrice.Checked = True Then
                duration = Options.GetOptions("duration", Options.ListingType.StoresListing)
                CboDuration.Items.Clear()
                While i <= UBound(duration)
                    CboDuration.Items.Add(duration(i))
                    i = i + 1
                End While

                'Fixed Price Store listings have no Buy It Now option
                TxtBuyItNowPrice.Visible = False
                LblBuyItNowPrice.Visible = False
                TxtReservePrice.Visible = False
                LblReservePrice.Visible = False
                'Fixed Price Store listings can have best offer enabled
                ChkEnableBestOffer.Visible = True


                lblCurrencyString0.Visible = True
                lblCurrencyString1.Visible = False
                lblCurrencyString2.Visible = False
            End If

            ' FindString does a case-insensitive prefix match, so the default is the first entry
            ' whose text starts with "7". For example, with "1 Day", "3 Days", "7 Days", index 2
            ' is selected. If nothing matches, the first entry is used.
            If CboDuration.Items.Count > 0 Then
                'Set default duration as 7 days
                Dim Index As Integer
                Index = CboDuration.FindString("7")
                If Index > -1 Then
                    CboDuration.SelectedIndex = Index
                Else
                    CboDuration.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - ChangeAuctionType", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires when the button is unchecked, so the rebuild runs only for the
    ''' button that became checked.
    ''' </summary>
    Private Sub radAuction_CheckedChanged(sender As Object, e As EventArgs) Handles radAuction.CheckedChanged
        If sender.Checked Then
            ChangeAuctionType()
        End If
    End Sub

    ''' <summary>
    ''' Opens the picture picker in single-select mode and sets GalleryPic first. GalleryImage and
    ''' ModArray(0) are read after the dialog closes to fill the item picture box.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles picItemPicture.Click
        Try
            ' With no image showing, SelectedPicture is cleared so the picker does not start from
            ' a stale choice.
            If (picItemPicture.Image Is Nothing) Then
                SelectedPicture = ""
            End If


            Dim SelectedPicturesForm As New frmSelectPictures
            SelectedPicturesForm.OneSelect = True
            GalleryPic = True
            SelectedPicturesForm.ShowDialog()
            SelectedPicturesForm.Dispose()
            If Not GalleryImage Is Nothing Then
                picItemPicture.Image = GalleryImage
                picItemPicture.Tag = ModArray(0)

            End If
            ' The rotation flag is reset on every call, even when no new image was picked.
            TemplateImageRotated = 0
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - picItemPicture.click", MsgBox2.MsgType.ProgramError)
        End Try
        GiveBackFocus()
    End Sub

    ''' <summary>
    ''' Public entry that redraws the chosen picture from SelectedPic(0) and SingleImage.
    ''' </summary>
    Public Sub PicSelected()
        picshow()
    End Sub
    Private Sub picshow()
        Try

            ' GalleryPic decides the target: True sends the picture to the gallery box, False to
            ' the item box.
            If GalleryPic = True Then
                picGalleryPicture.Tag = SelectedPic(0)
                picGalleryPicture.Image = SingleImage

            Else

                picItemPicture.Tag = SelectedPic(0)
                picItemPicture.Image = SingleImage

            End If

            Me.Refresh()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - picShow", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub

    ''' <summary>
    ''' Payment info is loaded before CurrPrefId is updated to the newly selected item's itemdata.
    ''' </summary>
    Private Sub cmbPreferenceName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPreferenceName.SelectedIndexChanged
        LoadPaymentInfo()
        CurrPrefId = cmbPreferenceName.SelectedItem.itemdata
    End Sub
    ''' <summary>
    ''' Appends the edited title, description and picture to DescItems. Any missing input shows a
    ''' message and exits before the array changes.
    ''' </summary>
    Private Sub hgbAddItem_Click(sender As Object, e As EventArgs) Handles btnItemAdd.Click
        Try
            'Ensure Description is entered
            If (txtItemDescription.Text = "") Then
                MsgBox2.MsgBoxA("Please enter Description")
                Exit Sub
            End If
            'Ensure Title is entered
            If (txtItemTitle.Text = "") Then
                MsgBox2.MsgBoxA("Please enter Item Title")
                Exit Sub
            End If
            'Ensure picture is selected
            If picItemPicture.Tag = "" Then
                MsgBox2.MsgBoxA("Please select a picture")
                Exit Sub
            End If
            ' The array always keeps one spare slot at the end. Starting from Nothing gives one
            ' slot, then UBound+1 = 1, the array grows to two slots, and the new item goes into
            ' index 0. The next item goes into index 1 with the array at three slots.
            If DescItems Is Nothing Then
                ReDim DescItems(0)
            End If
            Dim itemnumber As Integer
            itemnumber = UBound(DescItems)
            itemnumber = itemnumber + 1
            ReDim Preserve DescItems(itemnumber)

            DescItems(itemnumber - 1).LocalFilename = SelectedPic(0)
            DescItems(itemnumber - 1).Description = txtItemDescription.Text
            DescItems(itemnumber - 1).Title = txtItemTitle.Text
            DescItems(itemnumber - 1).PicImageFilename = LocalFilename
            DescItems(itemnumber - 1).picimage = picItemPicture.Image
            DescItems(itemnumber - 1).ImageRotated = TemplateImageRotated
            ' The first item added automatically becomes the gallery image.
            If itemnumber = 1 Then
                DescItems(0).GalleryImage = True
            End If

            RedoTable()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - hgbAddItem.click", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the XPTable from DescItems. The columns are gallery checkbox, image, file name,
    ''' title, description and edit icon. The CurrentGallery argument is reset to -1 straight away,
    ''' so the gallery row comes only from each item's GalleryImage flag.
    ''' </summary>
    Private Sub RedoTable(Optional ByVal CurrentGallery As Integer = -1)
        Try
            Dim i As Integer
            Dim rsPics As ADODB.Recordset
            Dim NewRow As Row
            i = 0
            rsPics = New ADODB.Recordset
            CurrentGallery = -1
            Me.XPTable.TableModel.Rows.Clear()
            rsPics.ActiveConnection = cnn
            rsPics.CursorType = CursorTypeEnum.adOpenStatic
            Me.XPTable.BeginUpdate()
            ' The loop stops at UBound-1 to skip the spare trailing slot. For example, an array
            ' with UBound 2 gives rows 0 and 1.
            For i = 0 To UBound(DescItems) - 1
                Dim p() As String = {"", "", DescItems(i).PicImageFilename, DescItems(i).Title, DescItems(i).Description, Nothing}
                NewRow = New Row(p)
                TableModel1.Rows.Add(NewRow)

                TableModel1(i, 1).Image = (DescItems(i).picimage)
                ' The edit icon is loaded from the Images folder under the startup path for every
                ' row. If the file is missing, the method stops at the first row and goes to the
                ' error handler.
                TableModel1(i, 5).Image = Image.FromFile(Application.StartupPath & "\Images\Edit_24x24.png")
                If DescItems(i).GalleryImage = True Then
                    TableModel1(i, 0).Checked = True
                    CurrentGallery = i
                End If

            Next i

            ' An empty table ends the update early, because there is no row to take a gallery
            ' picture from.
            If TableModel1.Rows.Count = 0 Then
                Me.XPTable.EndUpdate()
                Exit Sub
            End If

            If CurrentGallery > -1 Then
                Me.picGalleryPicture.Image = TableModel1(CurrentGallery, 1).Image
                Me.picGalleryPicture.Tag = TableModel1(CurrentGallery, 2).Text
            Else
                TableModel1(0, 0).Checked = True
                Me.picGalleryPicture.Image = TableModel1(0, 1).Image
                Me.picGalleryPicture.Tag = TableModel1(0, 2).Text
            End If
            Me.XPTable.EndUpdate()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - RedoTable", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the focused cell. A click in column 0 makes that row the only gallery image, and a
    ''' click in column 5 loads the row into the editor. Clicks in other columns do nothing.
    ''' </summary>
    Private Sub XPTable_Click(sender As Object, e As EventArgs) Handles XPTable.Click
        Try


            Dim RowIndex As Integer
            Dim ColumnIndex As Integer
            Dim i As Integer
            Dim CurrentGallery As Integer = -1
            RowIndex = Me.XPTable.FocusedCell.Row
            ColumnIndex = Me.XPTable.FocusedCell.Column
            If RowIndex < 0 Then
                Exit Sub
            End If

            Me.XPTable.BeginUpdate()
            If ColumnIndex = 0 Then
                ' Clearing every other row keeps exactly one gallery flag in both the table and
                ' DescItems.
                For i = 0 To Me.XPTable.RowCount - 1
                    If i <> RowIndex Then
                        TableModel1(i, 0).Checked = False
                        DescItems(i).GalleryImage = False
                    Else
                        Me.picGalleryPicture.Image = TableModel1(i, 1).Image
                        Me.picGalleryPicture.Tag = TableModel1(i, 2).Text
                        DescItems(i).GalleryImage = True
                    End If
                Next i

            ElseIf ColumnIndex = 5 Then

                txtItemTitle.Text = TableModel1(RowIndex, 3).Text
                txtItemDescription.Text = TableModel1(RowIndex, 4).Text
                picItemPicture.Image = TableModel1(RowIndex, 1).Image
                picItemPicture.Tag = TableModel1(RowIndex, 2).Text

                ' The add and remove buttons are swapped for OK, Cancel and the move buttons.
                ' EditingItem records which row those buttons act on.
                btnItemAdd.Visible = False
                btnItemRemove.Visible = False
                btnItemOK.Visible = True
                btnItemCancel.Visible = True
                btnItemMoveUp.Visible = True
                btnItemMoveDown.Visible = True
                EditingItem = RowIndex
            End If
            Me.XPTable.EndUpdate()
        Catch ex As Exception
            MsgBox2.MsgBox3(ex.Message, "frmAddTemplateItem - xpTable.click", MsgBox2.MsgType.ProgramError)
        End Try
    End Sub
    ''' <summary>
    ''' After the preferences dialog closes, the preferences are reloaded with -1 so changes made
    ''' there show up on this form.
    ''' </summary>
    Private Sub HoverGradientButton1_Click(sender As Object, e As EventArgs) Handles HoverGradientButton1.Click
        Dim PreferencesForm As New frmPreferences
        PreferencesForm.Context = Context
        PreferencesForm.ShowDialog()
        PreferencesForm.Dispose()
        LoadPreferences(-1)
    End Sub
    ''' <summary>
    ''' Returns False at the first failed check after showing a message, so later checks are not
    ''' reported. Any exception during the checks counts as a pass.
    ''' </summary>
    Private Function VerifyListingIntegrity() As Boolean
        'Verify Listing integrity
        Try
            ' The category box must hold a number other than "-1".
            If Not IsNumeric(txtCategory.Text) Or txtCategory.Text = "-1" Then
                MsgBox2.MsgBoxA("Please choose a category")
                Return False
            End If
            'Ensure a template is selected
            If (TemplateItem = cTemplates.TemplateListingType.MultipleItems Or TemplateItem = cTemplates.TemplateListingType.MultiplePics) And LastTemplate.TemplateString = "" Then
                MsgBox2.MsgBoxA("Please select a template")
                Return False
            End If

            'Ensure an item is selected
            If DescItems IsNot Nothing Then
                ' A UBound of 0 means only the spare empty slot exists, so no items have been
                ' added.
                If TemplateItem = cTemplates.TemplateListingType.MultipleItems And UBound(DescItems) = 0 Then
                    MsgBox2.MsgBoxA("Please select items to add to listing")
                    Return False
                End If
            End If
            'Ensure a description is entered

            If Not HtmlEditMP.InnerText Is Nothing Then
                If TemplateItem = cTemplates.TemplateListingType.MultiplePics And HtmlEditMP.InnerHtml.Length = 0 Then
                    MsgBox2.MsgBoxA("Please add a description")
                    Return False
                End If
            End If
            ' The currency symbol is taken from the machine's current region, not the listing
            ' site's currency.
            Dim currentRegion As RegionInfo = RegionInfo.CurrentRegion
            Dim symbol As String = currentRegion.CurrencySymbol


            ' IsNumeric rejects empty text, so every price box must hold a number. Buy It Now and
            ' reserve are checked even when they are hidden. On failure the symbol is stripped
            ' from this box and the boxes checked after it, and False is still returned so the
            ' user sees the cleaned values before retrying.
            If Not IsNumeric(TxtStartPrice.Text) Or InStr(TxtStartPrice.Text, symbol) > 0 Then
                MsgBox2.MsgBoxA("Numeric values only (no currency symbol required)")
                TxtStartPrice.Text = Replace(TxtStartPrice.Text, symbol, "")
                TxtBuyItNowPrice.Text = Replace(TxtBuyItNowPrice.Text, symbol, "")
                TxtReservePrice.Text = Replace(TxtReservePrice.Text, symbol, "")
                TxtStartPrice.Focus()
                Return False
            End If

            'TxtBuyItNowPrice validation for numeric values
            If Not IsNumeric(TxtBuyItNowPrice.Text) Or InStr(TxtBuyItNowPrice.Text, symbol) > 0 Then
                MsgBox2.MsgBoxA("Numeric values only (no currency symbol required)")
                TxtBuyItNowPrice.Text = Replace(TxtBuyItNowPrice.Text, symbol, "")
                TxtReservePrice.Text = Replace(TxtReservePrice.Text, symbol, "")
                TxtBuyItNowPrice.Focus()
                Return False
            End If

            'TxtReservePriceValidation for numeric values
            If Not IsNumeric(TxtReservePrice.Text) Or InStr(TxtReservePrice.Text, symbol) > 0 Then
                MsgBox2.MsgBoxA("Numeric values only (no currency symbol required)")
                TxtReservePrice.Text = Replace(TxtReservePrice.Text, symbol, "")
                TxtReservePrice.Focus()
                Return False
            End If

        Catch ex As Exception
            Return True
        End Try
        Return True
    End Function

End Class
