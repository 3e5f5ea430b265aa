Imports System.Drawing
Imports System.Windows.Forms
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Options pages (Labels, Email Setup) opened as frmAdminControl opens them, and Buying > Watch List.
Public Class SettingsTests

    ' The page that clicking its group, then its node, puts in the Options window.
    Private Shared Function OpenPage(ByVal admin As frmAdminControl, ByVal page As String) As Form
        ' Only second-level nodes are searched, so a page must sit under a group, and First throws
        ' when no node's text matches the page name exactly.
        Dim node As TreeNode = admin.tv1.Nodes.Cast(Of TreeNode).SelectMany(Function(n) n.Nodes.Cast(Of TreeNode)).First(Function(n) n.Text = page)
        ' Selecting the group first makes the page's selection a real change even when that page
        ' was already chosen, as when the Labels page is opened a second time below.
        admin.tv1.SelectedNode = node.Parent
        admin.tv1.SelectedNode = node
        ' Lets the messages queued by the selection run, so the page is in the panel before it is
        ' read.
        Application.DoEvents()
        ' The page is taken to be the first control of the right-hand panel; the cast fails if
        ' anything else is there.
        Return CType(admin.SplitContainer1.Panel2.Controls(0), Form)
    End Function

    <Fact>
    Public Sub LabelLayoutsAreAddedListedUnderTheirOwnNamesChosenAndEdited()
        NewDataFolder("labels")
        ' The layout shipped beside the program, put in the data folder as the start does.
        RunStartupStep("CopyAllLabelsInvoices")
        Dim admin As New frmAdminControl
        admin.Show()
        Try
            Dim page As sfrmLabels = OpenPage(admin, "Labels")
            ' The shipped layout must already be listed, which shows the copy step put it where
            ' the page reads from.
            Assert.Contains("Avery L7165", page.cboLabelNames.Items.Cast(Of String))
            ' Add New, a name, 3 across, 7 down and a top margin of 15, then Save, should store a
            ' new layout under that name.
            page.btnAddNew.PerformClick()
            page.cboLabelNames.Text = "Shop 3x7"
            page.txtLabelsX.Text = "3"
            page.txtLabelsY.Text = "7"
            page.txtMarginTop.Text = "15"
            page.btnSave.PerformClick()

            ' Opening the page again refills the list, so the new name shows only if Save stored
            ' it.
            page = OpenPage(admin, "Labels")
            Assert.Contains("Shop 3x7", page.cboLabelNames.Items.Cast(Of String))
            ' Choosing the name loads its fields, and 7 down confirms the values were read back
            ' and not left from the typing.
            page.cboLabelNames.SelectedItem = "Shop 3x7"
            Assert.Equal("7", page.txtLabelsY.Text)
            ' Edit rewrites the layout that was just read.
            page.btnEdit.PerformClick()
            page.txtMarginTop.Text = "12"
            page.btnSave.PerformClick()
            ' A fresh cLabels reads the stored layout: a margin of 12 shows the edit was written,
            ' and 3 across shows the edit kept the fields it did not touch.
            Dim l As New cLabels
            l.ReadLabelInfo("Shop 3x7")
            Assert.Equal(12, l.p_topmargin)
            Assert.Equal(3, l.p_numlabelsx)
        Finally
            ' Closing in Finally keeps a failed assertion from leaving the window open for the
            ' next test.
            admin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EmailSetupSavedTwiceKeepsOneRowThatTheMailReads()
        NewDataFolder("email")
        Dim admin As New frmAdminControl
        admin.Show()
        Try
            ' Two saves with different servers; the second must replace the first row, not add
            ' one.
            For Each server As String In {"mail.first.example", "127.0.0.1"}
                Dim page As sfrmEmail = OpenPage(admin, "Email Setup")
                ' The same button toggles: the first click enters edit mode and the second saves,
                ' which is why its text reads Edit again after Cancel.
                page.btnEditSave.PerformClick()
                page.txtSmtpServer.Text = server
                page.txtEmail.Text = "shop@" & server
                page.btnEditSave.PerformClick()
            Next
            ' Exactly one row after two saves shows the second save updated the first.
            Assert.Equal(1, CInt(cDatabase.GetScalar("Select Count(*) from ContactInfo")))
            ' Cancel leaves edit mode and shows the stored values again, so the typed text is not saved.
            Dim cancelled As sfrmEmail = OpenPage(admin, "Email Setup")
            Assert.Equal("127.0.0.1", cancelled.txtSmtpServer.Text)
            cancelled.btnEditSave.PerformClick()
            cancelled.txtSmtpServer.Text = "typed.example"
            cancelled.btnCancel.PerformClick()
            Assert.Equal("Edit", cancelled.btnEditSave.Text)
            Assert.False(cancelled.txtSmtpServer.Enabled)
            Assert.Equal("127.0.0.1", cancelled.txtSmtpServer.Text)
        Finally
            admin.Close()
        End Try
        ' The mail side reads the settings afresh, so the check covers what was stored, not what
        ' the form holds.
        cSMTP.GetEmailSettings()
        Assert.Equal("127.0.0.1", cSMTP.EmailSettings.SMTPServerName)
        Dim st As New cSetText
        ' {EMAIL} is filled with the address of the last save, shop@ plus the second server.
        Assert.Equal("From shop@127.0.0.1", st.ReplaceSetText("From {EMAIL}"))
    End Sub

    <Fact>
    Public Sub ASetTextNamedAfterSaveAskedForItsNameIsSavedWithTheNextClick()
        NewDataFolder("settext")
        Dim admin As New frmAdminControl
        admin.Show()
        ' Saving without a name asks for one; the message box is answered OK.
        Dim answer As New Timer With {.Interval = 100}
        ' The timer runs on the UI thread; while the modal box runs its own message loop the Tick
        ' still fires, every 100 ms, until a box is found.
        AddHandler answer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        ' The timer stops at the first message box so no later
                                        ' dialog is answered, and setting DialogResult closes the
                                        ' modal form.
                                        If f.Modal AndAlso f.GetType.Name.Contains("MessageBox") Then answer.Stop() : f.DialogResult = DialogResult.OK : Exit For
                                    Next
                                End Sub
        Try
            Dim page As sfrmEmailSetText = OpenPage(admin, "Set Text")
            page.btnAddNewCancel.PerformClick()
            page.rtbSetText.Text = "Thank you, {TO}."
            ' Started just before the click that asks for a name, so only that box is answered.
            answer.Start()
            page.btnEditSave.PerformClick()
            page.txtSetTextName.Text = "Thanks"
            ' With a name typed, the second click saves; the query reads the text back by that
            ' name.
            page.btnEditSave.PerformClick()
            Assert.Equal("Thank you, {TO}.", CStr(SellingTests.Scalar("Select SetText from SetText where SetTextName=?", "Thanks")))
        Finally
            ' Stopping again in Finally keeps the timer from firing after a failure.
            answer.Stop()
            admin.Close()
        End Try
    End Sub

    <Fact>
    Public Sub APreferenceSetMadeWithAddNewIsSavedTwiceWithItsBankTransfer()
        NewDataFolder("preferences")
        cContext.Context = New ApiContext
        ' A linked account must exist before the preferences window opens on it.
        Assert.True(New frmNewUser With {.Context = cContext.Context, .SiteId = SiteCodeType.UK, .eBayUserName = "seller1"}.LinkAccount())
        ' Admin > Preferences: Add New "Courier EU" with Bank Xfer ticked and Save and Exit, then the set is
        ' chosen, saved again, and chosen once more.
        For opened As Integer = 1 To 3
            Dim prefs As New frmPreferences With {.Context = cContext.Context}
            prefs.Show()
            Try
                If opened = 1 Then
                    prefs.btnAddNew.PerformClick()
                    prefs.txtAddNew.Text = "Courier EU"
                    prefs.btnAddPref.PerformClick()
                    prefs.chkMoneyXferAtCheckout.Checked = True
                Else
                    ' FindStringExact gives -1 when the name is missing, which clears the
                    ' selection, so the checkbox assertion would then test an empty set.
                    prefs.cmbPreferenceName.SelectedIndex = prefs.cmbPreferenceName.FindStringExact("Courier EU")
                    Assert.True(prefs.chkMoneyXferAtCheckout.Checked)
                End If
                ' Only the first two openings save, so the set is saved twice and the third
                ' opening only checks it.
                If opened < 3 Then prefs.btnOK.PerformClick()
            Finally
                prefs.Close()
            End Try
        Next
    End Sub

    <Fact>
    Public Sub ReturnsChosenForTheDefaultPreferenceSetAreShownWhenItIsOpenedAgain()
        NewDataFolder("preferences")
        cContext.Context = New ApiContext
        Assert.True(New frmNewUser With {.Context = cContext.Context, .SiteId = SiteCodeType.UK, .eBayUserName = "seller1"}.LinkAccount())
        ' Admin > Preferences on the account's "Default" set, which takes no PayPal: returns accepted
        ' within 60 days, Save and Exit, then opened again.
        For opened As Integer = 1 To 2
            Dim prefs As New frmPreferences With {.Context = cContext.Context}
            prefs.Show()
            Try
                If opened = 1 Then
                    ' Both choices are made by exact text; a missing entry gives -1 and no
                    ' selection.
                    prefs.cboReturnsAccepted.SelectedIndex = prefs.cboReturnsAccepted.FindStringExact("Returns Accepted")
                    prefs.cboRefundWithin.SelectedIndex = prefs.cboRefundWithin.FindStringExact("60 Days")
                    prefs.btnOK.PerformClick()
                Else
                    Assert.Equal("Returns Accepted", prefs.cboReturnsAccepted.Text)
                    Assert.Equal("60 Days", prefs.cboRefundWithin.Text)
                End If
            Finally
                prefs.Close()
            End Try
        Next
    End Sub

    <Fact>
    Public Sub TheWatchListShowsACardWithItsPictureForAnAuctionAndABuyItNowItem()
        NewDataFolder("watch")
        Dim ids As New List(Of String)
        ' One auction (Chinese) and one fixed-price item, each added to the watch list as it is
        ' listed.
        For Each type As ListingTypeCodeType In {ListingTypeCodeType.Chinese, ListingTypeCodeType.FixedPriceItem}
            Dim it As New ItemType With {.Title = "Coin " & type.ToString, .ListingType = type, .ListingDuration = "Days_7", .Quantity = 1, .Currency = CurrencyCodeType.GBP}
            it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
            it.StartPrice = New AmountType With {.Value = 5, .currencyID = CurrencyCodeType.GBP}
            ' The picture's file name comes from the listing type, so the auction's picture is
            ' Chinese.jpg, the name written into the cache below.
            it.PictureDetails = New PictureDetailsType With {.GalleryURL = "http://127.0.0.1:8750/images/" & type.ToString & ".jpg"}
            ids.Add(StandIn.AddListing("seller1", it))
            cWatchList.AddItemToWatchList(ids.Last)
        Next
        Dim ctx As New ApiContext
        ' The polls below run as the buyer, whose watch list holds both items.
        ctx.ApiCredential.eBayAccount.UserName = "buyer1"
        cContext.Context = ctx
        Dim th As New cProThreads
        th.context = ctx
        th.t_ProcessWatchList(Nothing)
        ' The buying poll stores the watched items, an auction without Buy It Now among them.
        th.t_GetBuying(Nothing)
        ' The auction's gallery picture, a red JPEG larger than the card's picture box, is in the cache.
        Using red As New Bitmap(300, 200, Imaging.PixelFormat.Format24bppRgb)
            Graphics.FromImage(red).Clear(Color.Red)
            red.Save([Global].ImagePath & "\Thumbs\Chinese.jpg", Imaging.ImageFormat.Jpeg)
        End Using

        ' A fixed position at the screen's corner keeps the card on screen, where CopyFromScreen
        ' can read it.
        Dim frm As New frmWatch With {.StartPosition = FormStartPosition.Manual, .Location = Point.Empty}
        frm.Show()
        Try
            Assert.Equal("2 Items in Watch List", frm.lblTotalInWatchList.Text)
            ' Both lists are sorted, so the order of the cards does not matter, only that each
            ' watched item has one.
            Assert.Equal(ids.OrderBy(Function(s) s), frm.FlowPanel.Controls.Cast(Of ctlItemView).Select(Function(c) CStr(c.p_ItemId)).OrderBy(Function(s) s))
            ' The card shows the picture: its centre on the screen is red.
            Dim pic As PictureBox = frm.FlowPanel.Controls.Cast(Of ctlItemView).First(Function(c) CStr(c.p_ItemId) = ids(0)).picBox
            ' Lets the card paint before the screen is read.
            Application.DoEvents()
            Using shot As New Bitmap(1, 1)
                ' Copies the single screen pixel at the centre of the picture box.
                Graphics.FromImage(shot).CopyFromScreen(pic.PointToScreen(New Point(pic.Width \ 2, pic.Height \ 2)), Point.Empty, shot.Size)
                ' The limits allow for colour shifts from JPEG compression; on failure the pixel's
                ' own value is the message.
                Assert.True(shot.GetPixel(0, 0).R > 200 AndAlso shot.GetPixel(0, 0).G < 60, shot.GetPixel(0, 0).ToString)
            End Using
        Finally
            frm.Close()
        End Try
    End Sub

End Class
