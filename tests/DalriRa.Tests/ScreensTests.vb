Imports System.Windows.Forms
Imports eBay.Service.Core.Sdk
Imports eBay.Service.Core.Soap

' Screens built on the grid and the chart: the Selling view's rows, a saved listing's description from the
' editor, the Delete cell of Load Previous Item, the Schedule screen's Delete Selected, and the stats chart.
Public Class ScreensTests

    ' Listed on the site and read back by cSellingStatus as the Selling view's Refresh does.
    Private Shared Function ListAndFetch(ByVal ctx As ApiContext, ByVal title As String) As String
        ' The listing is a seven-day auction (Chinese) of one unit at a start price of 5 USD in
        ' category 1001, so the Selling view has exactly one row to show.
        Dim it As New ItemType With {.Title = title, .ListingType = ListingTypeCodeType.Chinese, .ListingDuration = "Days_7", .Quantity = 1, .Currency = CurrencyCodeType.USD}
        it.PrimaryCategory = New CategoryType With {.CategoryID = "1001"}
        it.StartPrice = New AmountType With {.Value = 5, .currencyID = CurrencyCodeType.USD}
        ' AddListing files the item under seller1 and returns its item number; that number, not
        ' one read back from the fetch, is what callers compare against.
        Dim id As String = StandIn.AddListing("seller1", it)
        Dim ss As New cSellingStatus
        ss.Context = ctx
        ' The Selling fetch runs only after the listing exists, so the rows the screens then read
        ' include it.
        ss.GetSelling(Nothing)
        Return id
    End Function

    ' A saved listing, as Save Item leaves it in tblSavedListings.
    Private Shared Sub AddSavedListing(ByVal title As String)
        Dim db As New cDatabase
        ' UpdateInit comes first so that the UpdateAdd pairs below form one row, which CreateWrite
        ' then writes to tblSavedListings.
        db.UpdateInit()
        ' The row is tied to [Global].CurrentUserID, so each caller sets up its seller before
        ' calling this.
        db.UpdateAdd("intUserID", [Global].CurrentUserID)
        db.UpdateAdd("txtItemTitle", title)
        db.UpdateAdd("txtSKU", "")
        db.UpdateAdd("nvListingType", ListingTypeCodeType.Chinese.ToString)
        db.UpdateAdd("nvListingDuration", "Days_7")
        db.UpdateAdd("intQuantity", 1)
        db.UpdateAdd("decStartPrice", 2)
        ' The row starts out not deleted; the Delete-cell test checks that this flag becomes True.
        db.UpdateAdd("bDeleted", False)
        db.CreateWrite("tblSavedListings", "")
    End Sub

    ' Clicks a cell of the first row of a screen's grid, as the user does: the grid's Click handler reads the
    ' focused cell.
    Private Shared Sub ClickCell(ByVal frm As Form, ByVal grid As XPTable.Models.Table, ByVal column As Integer)
        ' CellPos is (row, column); setting FocusedCell first is what lets the Click handler know
        ' which cell was hit.
        grid.FocusedCell = New XPTable.Models.CellPos(0, column)
        ' XPTable_Click is a private instance method, so it is found by reflection and called with
        ' the grid as sender.
        frm.GetType.GetMethod("XPTable_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {grid, EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheSellingViewShowsAFetchedListingWithItsTimeLeft()
        Dim ctx As ApiContext = NewSeller("screens", SiteCodeType.US)
        Dim id As String = ListAndFetch(ctx, "Silver penny coin")
        Dim frm As New frmProAllSelling
        frm.Show()
        ' DoEvents lets the form's pending load work and messages run before the grid is read.
        Application.DoEvents()
        Try
            Assert.Equal(1, frm.XPTable.RowCount)
            ' Column 2 holds the item number and column 5 shows a dash for this listing.
            Assert.Equal(id, frm.TableModel1(0, 2).Text)
            Assert.Equal("-", frm.TableModel1(0, 5).Text)
            ' 10079 minutes is 6 × 1440 = 8640 plus 1439, which is 23h 59m, one minute short of a
            ' seven-day listing's 10080.
            Assert.Equal("6d 23h 59m", MinsToString(10079))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveItemKeepsTheDescriptionTypedInTheEditor()
        Dim ctx As ApiContext = NewSeller("screens", SiteCodeType.US)
        Assert.True(New cTemplates().GetMostPopularTemplates(3))
        ' The editor needs a template to open on, so the first one fetched above is made the last
        ' used.
        [Global].LastTemplate.TemplateId = cTemplates.GetFirstTemplateId()
        ' seller1's account as frmNewUser links it, with its first preference set.
        Assert.True(New frmNewUser With {.Context = ctx, .SiteId = SiteCodeType.US, .eBayUserName = "seller1"}.LinkAccount())
        Dim frm As New frmCreateListing
        frm.Context = ctx
        frm.Show()
        Application.DoEvents()
        Try
            frm.TxtTitle.Text = "Gold sovereign 1911"
            ' Choosing category 1001 sets the category box and loads its item conditions.
            frm.txtCategory.Text = "1001"
            ' Setting txtCategory alone does not fill the condition list, so the private loader is
            ' called directly with category 1001.
            GetType(frmCreateListing).GetMethod("loadItemConditionCombo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {1001})
            ' One picture, as Choose Pictures leaves it.
            Dim pic As String = IO.Path.Combine(IO.Path.GetDirectoryName(StandIn.StatePath), "coin_resized.jpg")
            Dim img As New Drawing.Bitmap(64, 48)
            ' The picture is a real 64 by 48 JPEG on disk, saved beside the state file, so the
            ' save path can find it.
            img.Save(pic, Drawing.Imaging.ImageFormat.Jpeg)
            ' An upper bound of 23 gives 24 picture slots, and only slot 0 is filled.
            [Global].SelectedPics = New cAddItem.MultiPicsType(23) {}
            [Global].SelectedPics(0) = New cAddItem.MultiPicsType With {.Filename = pic, .LocalFilename = pic, .RemoteFilename = "", .PicImage = img}
            Dim typed As String = "<p>A fine <b>gold</b> sovereign</p>"
            ' Typed into Insert HTML and taken with its OK button.
            frm.txtHTMLInsert.Text = typed
            GetType(frmCreateListing).GetMethod("btnInsertOK_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm.btnInsertOK, EventArgs.Empty})
            ' The answer is queued before the click because saving shows a message box that would
            ' otherwise wait for the user.
            AnswerNextMessageBox(DialogResult.OK)
            GetType(frmCreateListing).GetMethod("btnStoreItem_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm, {frm.btnStoreItem, EventArgs.Empty})
            ' The stored body must equal the typed HTML exactly, tags included.
            Assert.Equal(typed, cDatabase.GetScalar("Select txtBody from tblSavedListings"))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheDeleteCellMarksTheSavedListingDeleted()
        NewSeller("screens", SiteCodeType.US)
        AddSavedListing("Brass button")

        Dim frm As New frmLoadPreviousItem
        frm.Show()
        Application.DoEvents()
        Try
            Assert.Equal(1, frm.XPTable.RowCount)
            AnswerNextMessageBox(DialogResult.Yes)
            ' Column 8 is Load Previous Item's Delete cell; this screen keeps the row in the table
            ' and only sets bDeleted.
            ClickCell(frm, frm.XPTable, 8)
            Assert.Equal(0, frm.XPTable.RowCount)
            Assert.True(CBool(cDatabase.GetScalar("Select bDeleted from tblSavedListings")))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ListMultiplesDeleteCellRemovesTheSavedListing()
        NewSeller("screens", SiteCodeType.US)
        AddSavedListing("Brass button")

        Dim frm As New frmListMultiple
        frm.Show()
        Application.DoEvents()
        Try
            Assert.Equal(1, frm.XPTable.RowCount)
            AnswerNextMessageBox(DialogResult.Yes)
            ' In List Multiple the Delete cell is column 9, and the row is removed from the table
            ' outright, so the count drops to zero.
            ClickCell(frm, frm.XPTable, 9)
            Assert.Equal(0, frm.XPTable.RowCount)
            Assert.Equal(0, CInt(cDatabase.GetScalar("Select count(*) from tblSavedListings")))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SavedItemsDeletedFromTheScheduleScreenStayDeleted()
        NewSeller("screens", SiteCodeType.US)
        AddSavedListing("Tin whistle")

        Using frm As New frmProScheduleListings
            frm.Show()
            Assert.Equal(1, frm.XPTable.RowCount)
            ' Delete Selected acts only on rows whose column 0 check box is ticked.
            frm.TableModel1(0, 0).Checked = True
            AnswerNextMessageBox(DialogResult.Yes)
            frm.tsbDeleteSelectedSavedItems.PerformClick()
            Assert.Equal(0, frm.XPTable.RowCount)
        End Using
        ' A second, fresh form reloads from the database, which shows that the deletion was stored
        ' and not just removed from the grid.
        Using frm As New frmProScheduleListings
            frm.Show()
            Assert.Equal(0, frm.XPTable.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub TheStatsChartCountsVisitsToListingsStillSelling()
        Dim ctx As ApiContext = NewSeller("screens", SiteCodeType.US)
        Dim id As String = ListAndFetch(ctx, "Copper farthing")
        ' Two visits on a Monday, as cSplashTracker.DownloadStatsIntoDB stores them.
        Dim db As New cDatabase
        ' Both visits fall on the same Monday a minute apart, and their LogTime is stored as text
        ' through ToString.
        For i As Integer = 1 To 2
            db.UpdateInit()
            db.UpdateAdd("ID", i)
            db.UpdateAdd("UserId", [Global].CurrentUserID)
            db.UpdateAdd("ItemId", id)
            db.UpdateAdd("ItemTitle", "Copper farthing")
            db.UpdateAdd("LogTime", New Date(2024, 3, 4, 10, i, 0).ToString)
            db.CreateWrite("SplashTrackerStats", "")
        Next

        Dim frm As New frmProStats
        frm.Show()
        Application.DoEvents()
        Try
            Dim bars As ZedGraph.CurveItem = frm.Zed1.GraphPane.CurveList(0)
            ' The bars are indexed by DayOfWeek, where Sunday is 0 and Monday is 1, so the two
            ' visits make Monday's bar 2 and Sunday's 0.
            Assert.Equal(2.0, bars.Points(DayOfWeek.Monday).Y)
            Assert.Equal(0.0, bars.Points(DayOfWeek.Sunday).Y)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SoldItemsAllTimeListsVisitsOlderThanAYear()
        Dim ctx As ApiContext = NewSeller("screens", SiteCodeType.US)
        Dim id As String = ListAndFetch(ctx, "Copper farthing")
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("ID", 1)
        db.UpdateAdd("UserId", [Global].CurrentUserID)
        db.UpdateAdd("ItemId", id)
        db.UpdateAdd("ItemTitle", "Copper farthing")
        db.UpdateAdd("IPAddress", "127.0.0.1")
        ' A visit two years old falls outside any one-year period, so only All Time can list it.
        db.UpdateAdd("LogTime", Now.AddYears(-2).ToString)
        db.CreateWrite("SplashTrackerStats", "")
        ' The listing has since sold.
        db.UpdateInit()
        db.UpdateAdd("UserID", [Global].CurrentUserID)
        db.UpdateAdd("ListingID", id)
        ' A Winners row for the listing is what makes it count as sold.
        db.CreateWrite("Winners", "")

        ' Stats, as the main window opens it: Sold Items over All Time, then Data.
        Dim frm As New frmProStats
        frm.Show()
        Try
            frm.Text = "Initialize"
            frm.radSoldItems.Checked = True
            frm.cboSoldPeriod.SelectedIndex = frm.cboSoldPeriod.FindStringExact("All Time")
            frm.tsbData.PerformClick()
            ' The single old visit to the sold listing gives exactly one data row.
            Assert.Equal(1, frm.XPTable.TableModel.Rows.Count)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheStatsCountryIsFoundForTheFirstAndLastAddressOfARange()
        NewSeller("screens", SiteCodeType.US)
        ' 10.0.0.0 to 10.0.0.255, as cIPtoCountry.DownloadIntoDB stores a range.
        Dim db As New cDatabase
        db.UpdateInit()
        db.UpdateAdd("FromIP", 167772160.0)
        db.UpdateAdd("ToIP", 167772415.0)
        db.UpdateAdd("CCC", "GBR")
        db.CreateWrite("IPtoCountry", "")

        Dim cip As New cIPtoCountry
        ' Both ends of the range are checked, so the lookup must include FromIP and ToIP
        ' themselves.
        Assert.Equal("GBR", cip.GetCountryNameForIP("10.0.0.0"))
        Assert.Equal("GBR", cip.GetCountryNameForIP("10.0.0.255"))
    End Sub

End Class
