Imports System.Windows.Forms
Imports System.Xml.Linq
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Listing: the Create Listing screen's List Item, categories and reopened listings, a listed item read back from
' the site, templates and saved listings.
Public Class ListingTests

    Private Shared Function Seller() As ApiContext
        Dim ctx As New ApiContext
        ctx.ApiCredential.eBayAccount.UserName = "seller1"
        Return ctx
    End Function

    <Fact>
    Public Sub ItemDetailsComeFromTheSiteAndAreKeptInListedItems()
        NewDataFolder("listing")
        Dim it As New ItemType With {.Title = "Silver penny coin", .SubTitle = "Dated 1902", .ListingType = ListingTypeCodeType.Chinese, .ListingDuration = "Days_7", .Quantity = 2, .Currency = CurrencyCodeType.GBP}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 5, .currencyID = CurrencyCodeType.GBP}
        Dim id As String = StandIn.AddListing("seller1", it)

        Dim details As New GetItemDetails
        details.Context = Seller()
        details.itemid = id
        Dim info As GetItemDetails.GetItemType = details.GetItemInfo
        Assert.Equal("Dated 1902", info.Subtitle)
        Assert.Equal(5, info.StartPrice)
        Assert.Equal(7, info.Duration)
        Assert.Equal(2, info.Quantity)

        ' The first lookup asks the site and writes ListedItems; without a context only that row answers.
        cItemInfo.Context = Seller()
        Assert.Equal("Silver penny coin", cItemInfo.GetItemInfo(id).iTitle)
        cItemInfo.Context = Nothing
        cContext.Context = Nothing
        Assert.Equal("Dated 1902", cItemInfo.GetItemInfo(id).iSubTitle)
        Assert.Equal("Silver penny coin", GetItemDetails.GetItemTitle(id))
        Assert.Equal("", GetItemDetails.GetItemTitle("999"))
    End Sub

    ' Create Listing as the seller opens it, on the account frmNewUser links with its first preference set.
    ' Call after NewDataFolder.
    Private Shared Function OpenCreateListing() As frmCreateListing
        cContext.Context = Seller()
        Assert.True(New frmNewUser With {.Context = cContext.Context, .SiteId = SiteCodeType.US, .eBayUserName = "seller1"}.LinkAccount())
        Dim frm As New frmCreateListing
        frm.Context = cContext.Context
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' A coin listing with a template that shows its pictures, and the pictures as Choose Pictures and the
    ' template chooser's preview leave them. Returns the pictures' files.
    Private Shared Function FillListing(ByVal frm As frmCreateListing, ByVal ParamArray names() As String) As String()
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("TemplateId", 7)
        db.UpdateAdd("TemplateString", "<html><body><h1>{AUCTION_TITLE}</h1>{MP_TEXT}{IMAGE_GALLERY}</body></html>")
        db.CreateWrite("Templates", "")
        [Global].LastTemplate.TemplateId = 7
        frm.TxtTitle.Text = "Silver penny coin"
        ' Category 1001, as choosing it fills the category box and its item conditions.
        frm.txtCategory.Text = "1001"
        Run(frm, "loadItemConditionCombo", 1001)
        frm.HtmlEditMP.InnerHtml = "<p>A fine penny.</p>"
        [Global].SelectedPics = New cAddItem.MultiPicsType(23) {}
        Dim files(names.Length - 1) As String
        For i As Integer = 0 To names.Length - 1
            files(i) = IO.Path.Combine(IO.Path.GetDirectoryName(StandIn.StatePath), names(i) & "_resized.jpg")
            Dim img As New Drawing.Bitmap(64, 48)
            img.Save(files(i), Drawing.Imaging.ImageFormat.Jpeg)
            [Global].SelectedPics(i) = New cAddItem.MultiPicsType With {.Filename = files(i), .LocalFilename = files(i), .RemoteFilename = "http://www.listingtemplates.example/images/boxes.png", .PicImage = img}
        Next
        Return files
    End Function

    ' Answers what the listing screens ask, as the user would: the fees are accepted and each message is read.
    Private Shared Function AnswerDialogs(Optional ByVal mainCat As String = "", Optional ByVal subCat As String = "") As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If TypeOf f Is frmSelectCategory AndAlso CType(f, frmSelectCategory).Cat1.Items.Count > 1 Then
                                       ' Main Cat: the category chosen one level at a time, then OK.
                                       With CType(f, frmSelectCategory)
                                           .Cat1.SelectedIndex = .Cat1.FindStringExact(mainCat)
                                           .Cat2.SelectedIndex = .Cat2.FindStringExact(subCat)
                                           .btnOK.PerformClick()
                                       End With
                                   ElseIf f.Modal AndAlso (TypeOf f Is frmFees OrElse f.GetType.Name.Contains("MessageBox")) Then
                                       f.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ' Runs one of the screen's own private steps: a button's handler (as a click), or a step the program calls.
    Private Shared Sub Run(ByVal frm As frmCreateListing, ByVal member As String, ParamArray args() As Object)
        GetType(frmCreateListing).GetMethod(member, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, If(args.Length > 0, args, {frm, EventArgs.Empty}))
    End Sub

    <Fact>
    Public Sub ListItemLogsTheListingsHostedPicturesWithTheWebService()
        NewDataFolder("listing")
        Dim frm As frmCreateListing = OpenCreateListing()
        Dim answers As Timer = AnswerDialogs()
        Try
            Dim files() As String = FillListing(frm, "front", "back")
            Run(frm, "BtnAddItem_Click")

            Dim listed As ItemType = New eBay.Service.Call.GetItemCall(Seller()).GetItem(frm.TxtItemId.Text)
            ' The first picture is the site's gallery picture; both pictures stand in the description at the
            ' addresses the upload step gave them, and those are what the web service's picture log holds.
            Assert.Equal(IO.File.ReadAllBytes(files(0)), New Net.WebClient().DownloadData(listed.PictureDetails.PictureURL(0)))
            Dim server As String = New Uri(Global.DalriRa.My.MySettings.Default.DalriRa_DalriRaWS_Service1).GetLeftPart(UriPartial.Authority)
            Dim logged As XElement = XElement.Load(server & "/records/pictures.xml").Elements().Single(Function(l) l.Attribute("ListingId").Value = listed.ItemID)
            Assert.Equal(2, logged.Elements("Picture").Count)
            For Each url As XElement In logged.Elements("Picture")
                Assert.Contains(url.Value, listed.Description)
            Next
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AListingThatCannotBeVerifiedLeavesNoProgressWindowOpen()
        NewDataFolder("listing")
        Dim frm As frmCreateListing = OpenCreateListing()
        Dim answers As Timer = AnswerDialogs()
        Try
            ' A listing without pictures: the verify step fails before anything is listed.
            FillListing(frm)
            Run(frm, "BtnAddItem_Click")
            Assert.Equal("", frm.TxtItemId.Text)
            Assert.Empty(Application.OpenForms.OfType(Of frmProgress))
        Finally
            For Each p As frmProgress In Application.OpenForms.OfType(Of frmProgress).ToList
                p.CloseProgress()
            Next
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AListedItemIsFoundWithItsFirstPictureAsGalleryPictureAndItsShippingCost()
        NewDataFolder("listing")
        Dim frm As frmCreateListing = OpenCreateListing()
        Dim answers As Timer = AnswerDialogs()
        Try
            Dim files() As String = FillListing(frm, "front", "back")
            Dim back As New Drawing.Bitmap(32, 24)
            back.Save(files(1), Drawing.Imaging.ImageFormat.Jpeg)
            frm.CtlShipping1.cboShipping1.SelectedIndex = 1
            frm.CtlShipping1.txtShippingCost1.Text = "5.35"
            Run(frm, "BtnAddItem_Click")

            ' As Buying > Search asks; its tiles fetch the gallery picture and show the default shipping cost.
            Dim found As ItemType = New cGetSearchResults With {.Context = Seller()}.GetSearchResults("penny", False, False, False, 0, 0, "", SearchSortOrderCodeType.SortByEndDate, Now, False, 1).Items(0).Item
            Assert.Equal(New Drawing.Size(64, 48), [Global].ImageDownload(found.PictureDetails.GalleryURL).Size)
            Assert.Equal(5.35, found.ShippingDetails.DefaultShippingCost.Value, 2)
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EachChosenCategoryOffersItsOwnItemConditions()
        NewDataFolder("listing")
        ' The site's categories, as the first run's setup downloads them.
        Assert.True(New cUpdateCategories With {.Context = Seller()}.UpdateCategories())
        Dim frm As frmCreateListing = OpenCreateListing()
        Dim answers As Timer = AnswerDialogs("Electronics", "Cameras")
        Try
            ' Main Cat, then a suggested category taken with its "1" button; the conditions come from the site,
            ' and the category, named as the site names it, is the one the previous-categories list shows.
            Run(frm, "Cat1Button_Click")
            Assert.Equal("2002", frm.txtCategory.Text)
            Assert.Equal(5, frm.ddlItemCondition.Items.Count)
            frm.txtKeyword1.Text = "shirt"
            Run(frm, "btnSuggestedCategoriesGo_Click")
            frm.XPTableCat.FocusedCell = New XPTable.Models.CellPos(0, 0)
            Run(frm, "btnAddCat1_Click")
            Assert.Equal("4001", frm.txtCategory.Text)
            Assert.Equal("Clothing>Men's Clothing", frm.cboCategory1.Text)
            Assert.Equal({"New", "Used"}, frm.ddlItemCondition.Items.Cast(Of ComboListBox).Select(Function(c) c.Name))
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    ' Downloads the item specifics as the first-run wizard does, with one more characteristics set from the site.
    Private Shared Sub DownloadItemSpecificsWith(ByVal characteristics As String)
        Dim extra As XElement = XElement.Parse(characteristics)
        StandIn.SiteData.Element("CharacteristicSets").Element("Characteristics").Add(extra)
        Try
            Assert.True(New cGetAttributeCS With {.Context = Seller()}.GetAttributeCSWriteDB())
        Finally
            extra.Remove()
        End Try
    End Sub

    <Fact>
    Public Sub AnItemSpecificAfterATextFieldKeepsItsOwnValues()
        NewDataFolder("listing")
        ' A set whose text field comes with an empty value list, ahead of a drop-down, as the site sends it.
        DownloadItemSpecificsWith("<CharacteristicsSet id='9004' order='4'><DomainName><![CDATA[Stamps]]></DomainName><PresentationInstruction><Row><Widget id='401' row='1'><Input type='textfield'></Input></Widget><Widget id='402' row='1'><Input type='dropdown'></Input></Widget></Row></PresentationInstruction><CharacteristicsList><Attribute id='401' labelvisible='1'><Type><![CDATA[2]]></Type><Label><![CDATA[Year]]></Label><ValueList count='0'></ValueList></Attribute><Attribute id='402' labelvisible='1'><Type><![CDATA[1]]></Type><Label><![CDATA[Grade]]></Label><ValueList count='2'><Value id='4021'><Name><![CDATA[Mint]]></Name></Value><Value id='4022'><Name><![CDATA[Used]]></Name></Value></ValueList></Attribute></CharacteristicsList></CharacteristicsSet>")
        Dim grade As Object = cDatabase.GetScalar("Select ID from CatsAttributes where AttributeId=402")
        Assert.NotNull(grade)
        Assert.Equal(2, CInt(cDatabase.GetScalar("Select count(*) from CatsAttributeValues where ID=" & grade.ToString)))
    End Sub

    <Fact>
    Public Sub AnItemSpecificWithoutAParentAfterOneWithAParentStoresNoParentForItsValues()
        NewDataFolder("listing")
        DownloadItemSpecificsWith("<CharacteristicsSet id='9005' order='5'><DomainName><![CDATA[Cars]]></DomainName><CharacteristicsList><Attribute id='502' labelvisible='1' parentAttrId='501'><Type><![CDATA[1]]></Type><Label><![CDATA[Model]]></Label><ValueList count='1'><Value id='5021'><Name><![CDATA[Mini]]></Name></Value></ValueList></Attribute><Attribute id='503' labelvisible='1'><Type><![CDATA[1]]></Type><Label><![CDATA[Colour]]></Label><ValueList count='1'><Value id='5031'><Name><![CDATA[Red]]></Name></Value></ValueList></Attribute></CharacteristicsList></CharacteristicsSet>")
        Assert.Equal(501, CInt(cDatabase.GetScalar("Select ParentID from CatsAttributeValues where FieldAttributeID=5021")))
        Assert.Equal(0, CInt(cDatabase.GetScalar("Select ParentID from CatsAttributeValues where FieldAttributeID=5031")))
    End Sub

    <Fact>
    Public Sub AReopenedListingKeepsItsShipToLocationsAndCondition()
        NewDataFolder("listing")
        ' The ship-to choices come from the web service's list when the screen opens.
        Dim frm As frmCreateListing = OpenCreateListing()
        Dim answers As Timer = AnswerDialogs()
        Try
            FillListing(frm, "coin")
            frm.CtlShipToLocations.chkWorldwide.Checked = True
            frm.ddlItemCondition.SelectedIndex = frm.ddlItemCondition.Items.Count - 1
            Dim condition As String = frm.ddlItemCondition.Text
            Run(frm, "btnStoreItem_Click")
            frm.CtlShipToLocations.chkWorldwide.Checked = False
            frm.ddlItemCondition.SelectedIndex = 0
            ' As Load Previous Item reopens the saved listing.
            Run(frm, "LoadPreviousItem", CLng(cDatabase.GetScalar("Select intSavedListingId from tblSavedListings")))
            Assert.True(frm.CtlShipToLocations.chkWorldwide.Checked)
            Assert.NotEqual(frm.ddlItemCondition.Items(0).ToString, condition)
            Assert.Equal(condition, frm.ddlItemCondition.Text)
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UntickingOneShipToLocationKeepsTheOtherChoices()
        NewDataFolder("listing")
        Dim frm As frmCreateListing = OpenCreateListing()
        Try
            With frm.CtlShipToLocations
                .chkWorldwide.Checked = True
                ' One item of the first group is taken out; the rest of the world stays chosen.
                .chkGroup1Item1.Checked = False
                Assert.False(.chkWorldwide.Checked)
                Assert.False(.chkGroup1.Checked)
                Assert.True(.chkGroup1Item2.Checked)
                Assert.True(.chkGroup2.Checked)
                Assert.True(.chkGroup3Item4.Checked)
                ' Boxes the site does not use were ticked with their group, and send no code.
                Assert.DoesNotContain("1111", .ReturnValuesAsString.Split(","c))
            End With
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TemplateCategoriesListOnlyThoseHoldingTemplatesByName()
        NewDataFolder("listing")
        Dim db As New cDatabase
        For Each c As String() In {New String() {"1", "Seasonal"}, New String() {"2", "Plain"}, New String() {"3", "Empty"}}
            db.UpdateInit()
            db.UpdateAdd("CatId", CInt(c(0)))
            db.UpdateAdd("CategoryName", c(1))
            db.CreateWrite("TemplateCategories", "")
        Next
        For Each t As Integer() In {New Integer() {11, 1}, New Integer() {21, 2}, New Integer() {22, 2}}
            db.UpdateInit()
            db.UpdateAdd("TemplateId", t(0))
            db.UpdateAdd("CatId", t(1))
            db.CreateWrite("Templates", "")
        Next

        ' As frmTemplateChooser fills its tree: one slot a category, and a last empty one.
        Dim cats As DalriRaWS.CategoryType() = New cTemplates().GetCategories
        Assert.Equal(3, cats.Length)
        Assert.Equal({"Plain", "Seasonal"}, cats.Take(2).Select(Function(c) c.CategoryName))
        Assert.Equal({2, 1}, cats.Take(2).Select(Function(c) CInt(c.CatId)))
        Assert.Null(cats(2))
    End Sub

    <Fact>
    Public Sub ATemplateDownloadedWithoutKeywordsIsListedWithAllTemplates()
        NewDataFolder("listing")
        ' A catalogue entry that carries no keywords, stored as the template download stores it.
        Dim t As New DalriRaWS.TemplateType With {.TemplateId = 5, .CatId = 1, .TemplateFilename = "/Plain/Boxes.html", .PicFilename = "/Plain/Boxes.jpg", .TemplateString = "<html></html>"}
        Assert.True(New cTemplates().SaveTemplates({t}))
        ' As Choose Template's Load all Template Thumbnails reads them.
        Dim all As DalriRaWS.TemplateType() = New cTemplates().GetAllTemplates
        Assert.Equal(5, CInt(all(0).TemplateId))
        Assert.Equal("", all(0).Keywords)
    End Sub

    <Fact>
    Public Sub ATemplateTakenFromItsCategoryIsShownAgainWhenTheChooserReopens()
        NewDataFolder("listing")
        Dim db As New cDatabase
        For Each c As String() In {New String() {"1", "Seasonal", "11", "Winter"}, New String() {"2", "Plain", "21", "Boxes"}}
            db.UpdateInit()
            db.UpdateAdd("CatId", CInt(c(0)))
            db.UpdateAdd("CategoryName", c(1))
            db.CreateWrite("TemplateCategories", "")
            db.UpdateInit()
            db.UpdateAdd("TemplateId", CInt(c(2)))
            db.UpdateAdd("CatId", CInt(c(0)))
            db.UpdateAdd("PicFilename", "/" & c(1) & "/" & c(3) & ".jpg")
            For Each count As String In {"Downloads", "Rating", "Version"}
                db.UpdateAdd(count, 0)
            Next
            db.CreateWrite("Templates", "")
        Next
        ' The Winter thumbnail, as an earlier download left it in the templates folder.
        MkDir([Global].TemplatesDir & "\Seasonal")
        Using b As New Drawing.Bitmap(40, 60)
            b.Save([Global].TemplatesDir & "\Seasonal\Winter.jpg", Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        [Global].LastTemplate.TemplateCategoryId = 0

        ' Choose Template: the Seasonal category (Plain, first by name, opens selected), then its Winter picture.
        Dim frm As New frmTemplateChooser
        frm.Show()
        Try
            frm.tvCategories.SelectedNode = frm.tvCategories.Nodes(1)
            Dim item As ctlTemplateItem = frm.flpTemplates.Controls.OfType(Of ctlTemplateItem).Single
            GetType(ctlTemplateItem).GetMethod("picTemplate_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(item, {item, EventArgs.Empty})
        Finally
            frm.Close()
        End Try
        Dim again As New frmTemplateChooser
        again.Show()
        Try
            Assert.Equal("Winter", again.lblSelectedTemplate.Text)
            Assert.NotNull(again.picSelectedTemplate.Image)
        Finally
            again.Close()
        End Try
    End Sub

    ' A small picture of the seller's, coin.jpg, in the folder given.
    Private Shared Function NewCoinPicture(ByVal dir As String) As String
        Dim f As String = IO.Path.Combine(dir, "coin.jpg")
        Using b As New Drawing.Bitmap(64, 48)
            b.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Return f
    End Function

    <Fact>
    Public Sub APictureChosenForTheListingIsPreparedInTheUploadFolderUnderItsOwnName()
        Dim f As String = NewCoinPicture(NewDataFolder("listing"))
        ' As frmSelectPictures' OK prepares each chosen picture; the listing uploads that copy.
        Dim prepared As String = New ProcessFiles().ProcessFileToEbay(f)
        Assert.Equal("c:\DalriRa\UploadImages\coin_resized.jpg", prepared)
        Assert.True(IO.File.Exists(prepared))
    End Sub

    <Fact>
    Public Sub APictureChosenAloneIsPreparedInTheUploadFolderUnderItsOwnNameOrGivenAsNone()
        Dim dir As String = NewDataFolder("listing")
        Dim f As String = NewCoinPicture(dir)
        ' As frmSelectPictures' OK prepares the one picture chosen for an item of the listing.
        [Global].FileArray = {New [Global].OriginalType With {.Filename = f}}
        Dim prepared As String = New ProcessFiles().ProcessFileToEbay(0, 0)
        Assert.Equal("c:\DalriRa\UploadImages\coin_resized.jpg", prepared)
        Assert.True(IO.File.Exists(prepared))
        ' A folder now holds the prepared copy's name, so the copy can't be written there.
        IO.File.Delete(prepared)
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, prepared))
        Assert.Equal("", New ProcessFiles().ProcessFileToEbay(0, 0))
        Assert.Equal("", [Global].ModArray(0))
    End Sub

    <Fact>
    Public Sub ATurnedItemPictureIsSentWithoutTurningTheSellersOwnFile()
        Dim f As String = NewCoinPicture(NewDataFolder("listing"))
        ' An item of a multi-item listing as Add Item keeps it: the seller's own picture, turned a quarter.
        Dim items() As cTemplates.DescItemsType = {New cTemplates.DescItemsType With {.PicImageFilename = f, .ImageRotated = 90}, Nothing}
        [Global].SendImageToHost(items, f, 0, "coin.jpg")
        Using kept As Drawing.Image = Drawing.Image.FromFile(f)
            Assert.Equal(New Drawing.Size(64, 48), kept.Size)
        End Using
    End Sub

    <Fact>
    Public Sub APhotoTakenUpsideDownIsPreparedToo()
        Dim f As String = IO.Path.Combine(NewDataFolder("listing"), "coin.jpg")
        Dim ms As New IO.MemoryStream
        Using b As New Drawing.Bitmap(64, 48)
            b.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        ' The camera's EXIF block after the JPEG's start marker: orientation 3, turned half round.
        Dim jpg As New List(Of Byte)(ms.ToArray())
        jpg.InsertRange(2, New Byte() {&HFF, &HE1, 0, 34, &H45, &H78, &H69, &H66, 0, 0, &H49, &H49, &H2A, 0, 8, 0, 0, 0,
                                       1, 0, &H12, 1, 3, 0, 1, 0, 0, 0, 3, 0, 0, 0, 0, 0, 0, 0})
        IO.File.WriteAllBytes(f, jpg.ToArray())
        Dim prepared As String = New ProcessFiles().ProcessFileToEbay(f)
        Assert.True(IO.File.Exists(prepared))
    End Sub

    <Fact>
    Public Sub TemplateAdminDrawsTheNewTemplatesThumbnail()
        NewDataFolder("listing")
        Dim frm As New frmTemplateEditor
        frm.Show()
        Try
            GetType(frmTemplateEditor).GetMethod("RenderNewImage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, Nothing)
            Assert.Equal(New Drawing.Size(400, 1172), frm.PictureBox1.Image.Size)
        Finally
            frm.Close()
        End Try
    End Sub

    ' Answers what the template editor asks, as the user would: the new template's name, the file typed into the
    ' file dialog, and each message read.
    Private Shared Function AnswerTemplateEditor(ByVal name As String, Optional ByVal file As String = "") As Timer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If TypeOf f Is frmTemplateEditorDialog Then
                                       CType(f, frmTemplateEditorDialog).txtTemplateName.Text = name
                                       CType(f, frmTemplateEditorDialog).btnOK.PerformClick()
                                   ElseIf f.Modal AndAlso f.GetType.Name.Contains("MessageBox") Then
                                       f.DialogResult = DialogResult.OK
                                   ElseIf f.Modal Then
                                       f.ActiveControl.Text = file
                                       f.AcceptButton.PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub TemplateEditorSavesANewTemplateAgainIntoTheSameRow()
        NewDataFolder("listing")
        Dim answers As Timer = AnswerTemplateEditor("Shop")
        Dim frm As New frmTemplateEditor
        frm.Show()
        Try
            frm.html1.InnerHtml = "<p>{MP_TEXT}</p>"
            frm.SaveTemplateToolStripMenuItem.PerformClick()
            frm.html1.InnerHtml = "<p>{MP_TEXT} and more</p>"
            frm.SaveTemplateToolStripMenuItem.PerformClick()
            Assert.Equal(1, CInt(cDatabase.GetScalar("Select count(*) from Templates where TemplateId >= 100000")))
            Assert.Equal("<p>{MP_TEXT} and more</p>", cDatabase.GetScalar("Select TemplateString from Templates where TemplateId >= 100000"))
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TemplateEditorSavesAFileOpenedAfterATemplateAsANewTemplate()
        Dim dir As String = NewDataFolder("listing")
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("TemplateId", 100000)
        db.UpdateAdd("PicFilename", "/My Templates/Shop.jpg")
        db.UpdateAdd("TemplateString", "<p>{MP_TEXT}</p>")
        db.CreateWrite("Templates", "")
        Dim file As String = IO.Path.Combine(dir, "other.html")
        IO.File.WriteAllText(file, "<p>{MP_TEXT} other</p>")
        Global.DalriRa.My.MySettings.Default.InitialTemplatesDir = dir
        Dim answers As Timer = AnswerTemplateEditor("Other", file)
        Dim frm As New frmTemplateEditor
        frm.Show()
        Try
            ' Edit Existing Template lists the saved template; it is opened, then the file from disk.
            GetType(frmTemplateEditor).GetMethod("EditExistingTemplateToolStripMenuItem_MouseEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm, EventArgs.Empty})
            frm.EditExistingTemplateToolStripMenuItem.DropDownItems(0).PerformClick()
            frm.OpenTemplateToolStripMenuItem.PerformClick()
            frm.SaveTemplateToolStripMenuItem.PerformClick()
            Assert.Equal("<p>{MP_TEXT}</p>", cDatabase.GetScalar("Select TemplateString from Templates where TemplateId = 100000"))
            Assert.Equal("<p>{MP_TEXT} other</p>", cDatabase.GetScalar("Select TemplateString from Templates where TemplateId = 100001"))
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TemplatesAdminKeepsTheFolderOfATemplateChosenFromDisk()
        Dim dir As String = NewDataFolder("listing")
        Dim file As String = IO.Path.Combine(dir, "other.html")
        IO.File.WriteAllText(file, "<p>{MP_TEXT}</p>")
        Dim answers As Timer = AnswerTemplateEditor("", file)
        Dim frm As New frmTemplatesAdmin
        frm.Show()
        Try
            frm.btnChooseTemplate.PerformClick()
            Assert.Equal(dir, Global.DalriRa.My.MySettings.Default.InitialTemplatesDir)
        Finally
            answers.Stop()
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PicturesInSlotsApartEachTakeTheSizeOfTheirOwnGalleryImage()
        Dim dir As String = NewDataFolder("listing")
        ' A gallery fragment from the web service whose images carry a size token each.
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("MultiPicsIndex", "<div><img src=""{MAIN_IMAGE_FILENAME}""><!--image_1<img src=""{IMAGE_1}""{WIDTH_HEIGHT_1}>--><!--image_2<img src=""{IMAGE_2}""{WIDTH_HEIGHT_2}>--></div>")
        db.UpdateOrCreateWrite("TemplateInfo")
        ' Pictures in slots 0 and 2, as Store Item builds the description from them.
        Dim pics(23) As cAddItem.MultiPicsType
        For Each slot As Integer In {0, 2}
            Dim f As String = IO.Path.Combine(dir, slot & "_resized.jpg")
            Dim img As New Drawing.Bitmap(64, 48)
            img.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
            pics(slot) = New cAddItem.MultiPicsType With {.Filename = f, .LocalFilename = f, .PicImage = img}
        Next
        Dim html As String = New cTemplates().AddTemplateItemMultiPics(New cTemplates.TemplateItemType With {.AuctionTitle = "Silver penny coin", .MainText = "A fine penny."}, pics, "<html>{AUCTION_TITLE}{MP_TEXT}{IMAGE_GALLERY}</html>", False, False)
        ' The second picture is the gallery's second image, and it is sized as the first is.
        Assert.DoesNotContain("{WIDTH_HEIGHT_", html)
        Assert.Equal(2, html.Split({"boxes.png"" width=""100"" >"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Fact>
    Public Sub ATemplateInfoRowWithoutTheGalleryFragmentFetchesItBeforeBuilding()
        Dim dir As String = NewDataFolder("listing")
        ' The row as the 24-picture gallery's download makes it where none stands: the other fragment empty.
        [Global].cnn.Execute("Delete from TemplateInfo")
        Assert.True(cTemplates.GetGalleryView24())
        Dim f As String = IO.Path.Combine(dir, "0_resized.jpg")
        Dim img As New Drawing.Bitmap(64, 48)
        img.Save(f, Drawing.Imaging.ImageFormat.Jpeg)
        Dim pics(23) As cAddItem.MultiPicsType
        pics(0) = New cAddItem.MultiPicsType With {.Filename = f, .LocalFilename = f, .PicImage = img}
        Dim html As String = New cTemplates().AddTemplateItemMultiPics(New cTemplates.TemplateItemType With {.AuctionTitle = "Silver penny coin", .MainText = "A fine penny."}, pics, "<html>{AUCTION_TITLE}{MP_TEXT}{IMAGE_GALLERY}</html>", False, False)
        Assert.Contains("Silver penny coin", html)
    End Sub

    <Fact>
    Public Sub AMultipleItemsTemplateWithNoItemsBuildsNoDescription()
        NewDataFolder("listing")
        ' No items (none, or the spare last slot alone): no description is built, as for a missing picture.
        Dim titles As New cTemplates.TemplateItemType With {.AuctionTitle = "Silver penny coin"}
        Assert.Equal("", New cTemplates().AddTemplateItemMultiItems(titles, Nothing, "<html>{AUCTION_TITLE}</html>", True, False))
        Assert.Equal("", New cTemplates().AddTemplateItemMultiItems(titles, New cTemplates.DescItemsType(0) {}, "<html>{AUCTION_TITLE}</html>", True, False))
    End Sub

    <Fact>
    Public Sub ScheduledItemsListTheUsersSavedListings()
        NewDataFolder("listing")
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("intUserID", 1)
        db.UpdateAdd("bDeleted", False)
        db.UpdateAdd("txtItemTitle", "Gold sovereign")
        db.UpdateAdd("nvListingType", "Chinese")
        db.UpdateAdd("intQuantity", 1)
        db.UpdateAdd("nvListingDuration", "Days_7")
        db.UpdateAdd("decStartPrice", 0.99)
        db.CreateWrite("tblSavedListings", "")
        Dim frm As New frmProScheduleListings
        frm.Show()
        Try
            Assert.Equal(1, frm.XPTable.RowCount)
            Assert.Equal("Gold sovereign", frm.TableModel1(0, 3).Text)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnItemsInsuranceFeeIsSentInTheListingCurrency()
        Dim item As New cItem
        item.m_ListingCurrency = CurrencyCodeType.GBP
        item.AddInsuranceOptions(InsuranceOptionCodeType.Optional, 1.5, CurrencyCodeType.USD)
        item.CreateItem()
        Assert.Equal(1.5, item.m_Item.ShippingDetails.InsuranceFee.Value)
        Assert.Equal(CurrencyCodeType.GBP, item.m_Item.ShippingDetails.InsuranceFee.currencyID)
    End Sub

    <Fact>
    Public Sub AUKListingShownAcrossTheBorderNamesNorthAmerica()
        Dim ctx As ApiContext = NewSeller("listing", SiteCodeType.UK)
        [Global].TemplateItem = cTemplates.TemplateListingType.MultiplePics
        [Global].SelectedPics = {New cAddItem.MultiPicsType With {.RemoteFilename = "http://127.0.0.1/coin.jpg"}}
        Dim item As ItemType = New AddVerifyItem With {.Context = ctx}.GetItem(New AddVerifyItem.AddItemType With {.internationalVisibility = True})
        Assert.Equal({"North America"}, item.CrossBorderTrade)
    End Sub

End Class
